''' <summary>
''' 帮助 › 关于本系统: name and the installed version (Config.VER).
''' </summary>
Public Class about_soft
    Inherits about_text

    Public Sub New()
        MyBase.New("关于本系统", "红豆婚介管理系统V" & Config.VER & vbLf & vbLf & _
            "会员档案与相册、约见、会员查询、统计分析、电脑红娘配对、联谊活动、订单、财务、短信、打印和数据库维护。" & vbLf & vbLf & contact_text)
    End Sub
End Class
