Public Class member_psd
    Inherits System.Windows.Forms.Form
End Class
