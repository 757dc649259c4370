Public Class system_reg
    Inherits System.Windows.Forms.Form
End Class
