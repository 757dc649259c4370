Public Class photo
    Inherits System.Windows.Forms.Form
End Class
