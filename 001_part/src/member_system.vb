Public Class member_system
    Inherits System.Windows.Forms.Form
End Class
