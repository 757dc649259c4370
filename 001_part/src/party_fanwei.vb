Public Class party_fanwei
    Inherits System.Windows.Forms.Form

    Public Sub New(ByVal partyId As Integer)
        MyBase.New()
    End Sub
End Class
