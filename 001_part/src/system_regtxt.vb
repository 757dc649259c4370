Public Class system_regtxt
    Inherits System.Windows.Forms.Form
End Class
