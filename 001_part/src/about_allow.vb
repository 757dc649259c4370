Public Class about_allow
    Inherits System.Windows.Forms.Form
End Class
