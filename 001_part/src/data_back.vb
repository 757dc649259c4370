Public Class data_back
    Inherits System.Windows.Forms.Form
End Class
