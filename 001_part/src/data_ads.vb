''' <summary>
''' 工作地 list: the 居住地 list (class_city) over whz_ads, delete blocked by members_user.id_ads.
''' </summary>
Public Class data_ads
    Inherits class_city

    Public Sub New()
        MyBase.New("whz_ads", "id_ads", "工作地")
    End Sub
End Class
