Public Class SMS_Psd
    Inherits System.Windows.Forms.Form
End Class
