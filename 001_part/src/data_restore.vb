Public Class data_restore
    Inherits System.Windows.Forms.Form
End Class
