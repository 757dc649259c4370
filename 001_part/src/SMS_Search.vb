Public Class SMS_Search
    Inherits System.Windows.Forms.Form
End Class
