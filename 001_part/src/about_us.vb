''' <summary>
''' 帮助 › 联系我们.
''' </summary>
Public Class about_us
    Inherits about_text

    Public Sub New()
        MyBase.New("联系我们", "欢迎使用红豆婚介管理系统，如有问题或建议请与我们联系：" & vbLf & vbLf & contact_text)
    End Sub
End Class
