Public Class member_list
    Inherits System.Windows.Forms.Form
End Class
