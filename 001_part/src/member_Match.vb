Public Class member_Match
    Inherits System.Windows.Forms.Form
End Class
