Public Class member_Search
    Inherits System.Windows.Forms.Form
End Class
