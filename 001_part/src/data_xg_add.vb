Public Class data_xg_add
    Inherits System.Windows.Forms.Form
End Class
