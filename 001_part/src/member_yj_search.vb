Public Class member_yj_search
    Inherits System.Windows.Forms.Form
End Class
