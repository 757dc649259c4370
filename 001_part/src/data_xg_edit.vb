Public Class data_xg_edit
    Inherits System.Windows.Forms.Form

    Public Sub New(ByVal id As Integer)
        MyBase.New()
    End Sub
End Class
