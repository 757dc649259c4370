Partial Public Class MemberInfo

    ''' <summary>
    ''' Fills the lookup lists and loads member MemberId into the controls (see reg.MemberInfo).
    ''' </summary>
    Sub WholeLogin(ByVal worker As System.ComponentModel.BackgroundWorker)
    End Sub
End Class
