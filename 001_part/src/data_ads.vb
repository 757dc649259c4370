Public Class data_ads
    Inherits System.Windows.Forms.Form
End Class
