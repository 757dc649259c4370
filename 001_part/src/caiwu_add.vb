Public Class caiwu_add
    Inherits System.Windows.Forms.Form
End Class
