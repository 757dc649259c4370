Public Class web_set
    Inherits System.Windows.Forms.Form
End Class
