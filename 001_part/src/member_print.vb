Public Class member_print
    Inherits System.Windows.Forms.Form

    Public Sub New(ByVal id_num As Integer)
        MyBase.New()
    End Sub
End Class
