Public Class member_yj
    Inherits System.Windows.Forms.Form
End Class
