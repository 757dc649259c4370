Public Class party
    Inherits System.Windows.Forms.Form
End Class
