Public Class system_Lock
    Inherits System.Windows.Forms.Form

    Public parent_form As System.Windows.Forms.Form
End Class
