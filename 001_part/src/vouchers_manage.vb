Public Class vouchers_manage
    Inherits System.Windows.Forms.Form
End Class
