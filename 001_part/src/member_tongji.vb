Public Class member_tongji
    Inherits System.Windows.Forms.Form
End Class
