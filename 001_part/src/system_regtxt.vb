''' <summary>
''' 帮助 › 怎么获得正式版.
''' </summary>
Public Class system_regtxt
    Inherits about_text

    Public Sub New()
        MyBase.New("怎么获得正式版", "试用版软件只能添加100个用户。" & vbLf & vbLf & _
            "获得正式版：请与我们联系购买注册码，然后在【帮助 › 软件注册】中输入注册码，重新启动软件即可。" & vbLf & vbLf & contact_text)
    End Sub
End Class
