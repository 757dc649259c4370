Public Class caiwu_manage
    Inherits System.Windows.Forms.Form
End Class
