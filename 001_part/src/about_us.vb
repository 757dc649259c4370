Public Class about_us
    Inherits System.Windows.Forms.Form
End Class
