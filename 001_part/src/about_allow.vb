''' <summary>
''' 帮助 › 许可协议.
''' </summary>
Public Class about_allow
    Inherits about_text

    ''' <summary>
    ''' Passes the caption and the agreement text, broken with vbLf, to the about_text constructor,
    ''' which shows them read-only.
    ''' </summary>
    Public Sub New()
        MyBase.New("许可协议", "软件许可协议" & vbLf & vbLf & _
            "1. 本软件受著作权法保护，使用者只获得使用权。" & vbLf & _
            "2. 试用版可免费使用，但只能添加100个会员；正式版须取得注册码。" & vbLf & _
            "3. 未经许可，不得复制、修改、出租、转售本软件或对其反向工程。" & vbLf & _
            "4. 请定期备份数据库；因使用本软件造成的数据损失，开发者不承担责任。" & vbLf & _
            "5. 安装或使用本软件即表示您同意本协议。")
    End Sub
End Class
