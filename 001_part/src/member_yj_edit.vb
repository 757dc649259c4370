Public Class member_yj_edit
    Inherits System.Windows.Forms.Form

    Public Sub New(ByVal id_no As Integer)
        MyBase.New()
    End Sub
End Class
