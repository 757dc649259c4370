Public Class data_car_edit
    Inherits System.Windows.Forms.Form

    Public Sub New(ByVal id As Integer)
        MyBase.New()
    End Sub
End Class
