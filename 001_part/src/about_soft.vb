Public Class about_soft
    Inherits System.Windows.Forms.Form
End Class
