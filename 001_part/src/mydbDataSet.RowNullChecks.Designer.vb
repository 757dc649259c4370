Option Strict Off
Option Explicit On

Partial Public Class mydbDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class members_userRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setid_moneyNull()
            Me(Me.tablemembers_user.id_moneyColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isid_cityNull() As Boolean
            Return Me.IsNull(Me.tablemembers_user.id_cityColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setid_cityNull()
            Me(Me.tablemembers_user.id_cityColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isid_city1Null() As Boolean
            Return Me.IsNull(Me.tablemembers_user.id_city1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setid_city1Null()
            Me(Me.tablemembers_user.id_city1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isid_city2Null() As Boolean
            Return Me.IsNull(Me.tablemembers_user.id_city2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setid_city2Null()
            Me(Me.tablemembers_user.id_city2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isid_ads2Null() As Boolean
            Return Me.IsNull(Me.tablemembers_user.id_ads2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setid_ads2Null()
            Me(Me.tablemembers_user.id_ads2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isid_mail_allNull() As Boolean
            Return Me.IsNull(Me.tablemembers_user.id_mail_allColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setid_mail_allNull()
            Me(Me.tablemembers_user.id_mail_allColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isid_bodyNull() As Boolean
            Return Me.IsNull(Me.tablemembers_user.id_bodyColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setid_bodyNull()
            Me(Me.tablemembers_user.id_bodyColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isid_faceNull() As Boolean
            Return Me.IsNull(Me.tablemembers_user.id_faceColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setid_faceNull()
            Me(Me.tablemembers_user.id_faceColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isid_xgNull() As Boolean
            Return Me.IsNull(Me.tablemembers_user.id_xgColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setid_xgNull()
            Me(Me.tablemembers_user.id_xgColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isid_weightNull() As Boolean
            Return Me.IsNull(Me.tablemembers_user.id_weightColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setid_weightNull()
            Me(Me.tablemembers_user.id_weightColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isid_truenameNull() As Boolean
            Return Me.IsNull(Me.tablemembers_user.id_truenameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setid_truenameNull()
            Me(Me.tablemembers_user.id_truenameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isid_cardNull() As Boolean
            Return Me.IsNull(Me.tablemembers_user.id_cardColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setid_cardNull()
            Me(Me.tablemembers_user.id_cardColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isid_childNull() As Boolean
            Return Me.IsNull(Me.tablemembers_user.id_childColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setid_childNull()
            Me(Me.tablemembers_user.id_childColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isid_familyNull() As Boolean
            Return Me.IsNull(Me.tablemembers_user.id_familyColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setid_familyNull()
            Me(Me.tablemembers_user.id_familyColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isid_houseNull() As Boolean
            Return Me.IsNull(Me.tablemembers_user.id_houseColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setid_houseNull()
            Me(Me.tablemembers_user.id_houseColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isid_companyNull() As Boolean
            Return Me.IsNull(Me.tablemembers_user.id_companyColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setid_companyNull()
            Me(Me.tablemembers_user.id_companyColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isid_schoolNull() As Boolean
            Return Me.IsNull(Me.tablemembers_user.id_schoolColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setid_schoolNull()
            Me(Me.tablemembers_user.id_schoolColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isid_telNull() As Boolean
            Return Me.IsNull(Me.tablemembers_user.id_telColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setid_telNull()
            Me(Me.tablemembers_user.id_telColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isid_sjNull() As Boolean
            Return Me.IsNull(Me.tablemembers_user.id_sjColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setid_sjNull()
            Me(Me.tablemembers_user.id_sjColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isid_qqNull() As Boolean
            Return Me.IsNull(Me.tablemembers_user.id_qqColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setid_qqNull()
            Me(Me.tablemembers_user.id_qqColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isid_whotj_numNull() As Boolean
            Return Me.IsNull(Me.tablemembers_user.id_whotj_numColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setid_whotj_numNull()
            Me(Me.tablemembers_user.id_whotj_numColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isid_txtNull() As Boolean
            Return Me.IsNull(Me.tablemembers_user.id_txtColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setid_txtNull()
            Me(Me.tablemembers_user.id_txtColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isid_txt_ztNull() As Boolean
            Return Me.IsNull(Me.tablemembers_user.id_txt_ztColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setid_txt_ztNull()
            Me(Me.tablemembers_user.id_txt_ztColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isid_UUNull() As Boolean
            Return Me.IsNull(Me.tablemembers_user.id_UUColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setid_UUNull()
            Me(Me.tablemembers_user.id_UUColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isid_photoNull() As Boolean
            Return Me.IsNull(Me.tablemembers_user.id_photoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setid_photoNull()
            Me(Me.tablemembers_user.id_photoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isid_photo_ztNull() As Boolean
            Return Me.IsNull(Me.tablemembers_user.id_photo_ztColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setid_photo_ztNull()
            Me(Me.tablemembers_user.id_photo_ztColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isid_photo_djNull() As Boolean
            Return Me.IsNull(Me.tablemembers_user.id_photo_djColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setid_photo_djNull()
            Me(Me.tablemembers_user.id_photo_djColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isid_photo_psdNull() As Boolean
            Return Me.IsNull(Me.tablemembers_user.id_photo_psdColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setid_photo_psdNull()
            Me(Me.tablemembers_user.id_photo_psdColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isid_photo_urlNull() As Boolean
            Return Me.IsNull(Me.tablemembers_user.id_photo_urlColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setid_photo_urlNull()
            Me(Me.tablemembers_user.id_photo_urlColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isid_photo_shNull() As Boolean
            Return Me.IsNull(Me.tablemembers_user.id_photo_shColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setid_photo_shNull()
            Me(Me.tablemembers_user.id_photo_shColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isid_photo_dateNull() As Boolean
            Return Me.IsNull(Me.tablemembers_user.id_photo_dateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setid_photo_dateNull()
            Me(Me.tablemembers_user.id_photo_dateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isid_mymap_ztNull() As Boolean
            Return Me.IsNull(Me.tablemembers_user.id_mymap_ztColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setid_mymap_ztNull()
            Me(Me.tablemembers_user.id_mymap_ztColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isid_videoNull() As Boolean
            Return Me.IsNull(Me.tablemembers_user.id_videoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setid_videoNull()
            Me(Me.tablemembers_user.id_videoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isid_my_starNull() As Boolean
            Return Me.IsNull(Me.tablemembers_user.id_my_starColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setid_my_starNull()
            Me(Me.tablemembers_user.id_my_starColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isid_meiliNull() As Boolean
            Return Me.IsNull(Me.tablemembers_user.id_meiliColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setid_meiliNull()
            Me(Me.tablemembers_user.id_meiliColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isid_login_dateNull() As Boolean
            Return Me.IsNull(Me.tablemembers_user.id_login_dateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setid_login_dateNull()
            Me(Me.tablemembers_user.id_login_dateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isid_dateNull() As Boolean
            Return Me.IsNull(Me.tablemembers_user.id_dateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setid_dateNull()
            Me(Me.tablemembers_user.id_dateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isid_login_numNull() As Boolean
            Return Me.IsNull(Me.tablemembers_user.id_login_numColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setid_login_numNull()
            Me(Me.tablemembers_user.id_login_numColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isid_look_numNull() As Boolean
            Return Me.IsNull(Me.tablemembers_user.id_look_numColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setid_look_numNull()
            Me(Me.tablemembers_user.id_look_numColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isid_classNull() As Boolean
            Return Me.IsNull(Me.tablemembers_user.id_classColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setid_classNull()
            Me(Me.tablemembers_user.id_classColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isid_passNull() As Boolean
            Return Me.IsNull(Me.tablemembers_user.id_passColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setid_passNull()
            Me(Me.tablemembers_user.id_passColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isid_shNull() As Boolean
            Return Me.IsNull(Me.tablemembers_user.id_shColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setid_shNull()
            Me(Me.tablemembers_user.id_shColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isid_sh_timesNull() As Boolean
            Return Me.IsNull(Me.tablemembers_user.id_sh_timesColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setid_sh_timesNull()
            Me(Me.tablemembers_user.id_sh_timesColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isid_sh_dateNull() As Boolean
            Return Me.IsNull(Me.tablemembers_user.id_sh_dateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setid_sh_dateNull()
            Me(Me.tablemembers_user.id_sh_dateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isid_tjNull() As Boolean
            Return Me.IsNull(Me.tablemembers_user.id_tjColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setid_tjNull()
            Me(Me.tablemembers_user.id_tjColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isid_tj_numNull() As Boolean
            Return Me.IsNull(Me.tablemembers_user.id_tj_numColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setid_tj_numNull()
            Me(Me.tablemembers_user.id_tj_numColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isid_tj_dateNull() As Boolean
            Return Me.IsNull(Me.tablemembers_user.id_tj_dateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setid_tj_dateNull()
            Me(Me.tablemembers_user.id_tj_dateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isid_tj_indexNull() As Boolean
            Return Me.IsNull(Me.tablemembers_user.id_tj_indexColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setid_tj_indexNull()
            Me(Me.tablemembers_user.id_tj_indexColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isid_good_ztNull() As Boolean
            Return Me.IsNull(Me.tablemembers_user.id_good_ztColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setid_good_ztNull()
            Me(Me.tablemembers_user.id_good_ztColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isid_zy_ztNull() As Boolean
            Return Me.IsNull(Me.tablemembers_user.id_zy_ztColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setid_zy_ztNull()
            Me(Me.tablemembers_user.id_zy_ztColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isid_ztNull() As Boolean
            Return Me.IsNull(Me.tablemembers_user.id_ztColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setid_ztNull()
            Me(Me.tablemembers_user.id_ztColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isid_code_ztNull() As Boolean
            Return Me.IsNull(Me.tablemembers_user.id_code_ztColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setid_code_ztNull()
            Me(Me.tablemembers_user.id_code_ztColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isid_paixuNull() As Boolean
            Return Me.IsNull(Me.tablemembers_user.id_paixuColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setid_paixuNull()
            Me(Me.tablemembers_user.id_paixuColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isid_IPNull() As Boolean
            Return Me.IsNull(Me.tablemembers_user.id_IPColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setid_IPNull()
            Me(Me.tablemembers_user.id_IPColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isid_onlineNull() As Boolean
            Return Me.IsNull(Me.tablemembers_user.id_onlineColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setid_onlineNull()
            Me(Me.tablemembers_user.id_onlineColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isid_txt_numNull() As Boolean
            Return Me.IsNull(Me.tablemembers_user.id_txt_numColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setid_txt_numNull()
            Me(Me.tablemembers_user.id_txt_numColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isid_adsNull() As Boolean
            Return Me.IsNull(Me.tablemembers_user.id_adsColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setid_adsNull()
            Me(Me.tablemembers_user.id_adsColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isid_eoNull() As Boolean
            Return Me.IsNull(Me.tablemembers_user.id_eoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setid_eoNull()
            Me(Me.tablemembers_user.id_eoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isid_carNull() As Boolean
            Return Me.IsNull(Me.tablemembers_user.id_carColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setid_carNull()
            Me(Me.tablemembers_user.id_carColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isid_yahooNull() As Boolean
            Return Me.IsNull(Me.tablemembers_user.id_yahooColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setid_yahooNull()
            Me(Me.tablemembers_user.id_yahooColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isid_emailaaNull() As Boolean
            Return Me.IsNull(Me.tablemembers_user.id_emailaaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setid_emailaaNull()
            Me(Me.tablemembers_user.id_emailaaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isid_lxNull() As Boolean
            Return Me.IsNull(Me.tablemembers_user.id_lxColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setid_lxNull()
            Me(Me.tablemembers_user.id_lxColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isid_MSNNull() As Boolean
            Return Me.IsNull(Me.tablemembers_user.id_MSNColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setid_MSNNull()
            Me(Me.tablemembers_user.id_MSNColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isid_uu_dateNull() As Boolean
            Return Me.IsNull(Me.tablemembers_user.id_uu_dateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setid_uu_dateNull()
            Me(Me.tablemembers_user.id_uu_dateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isid_px_dateNull() As Boolean
            Return Me.IsNull(Me.tablemembers_user.id_px_dateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setid_px_dateNull()
            Me(Me.tablemembers_user.id_px_dateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isid_reasonNull() As Boolean
            Return Me.IsNull(Me.tablemembers_user.id_reasonColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setid_reasonNull()
            Me(Me.tablemembers_user.id_reasonColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isid_party_dayNull() As Boolean
            Return Me.IsNull(Me.tablemembers_user.id_party_dayColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setid_party_dayNull()
            Me(Me.tablemembers_user.id_party_dayColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isid_party_timeNull() As Boolean
            Return Me.IsNull(Me.tablemembers_user.id_party_timeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setid_party_timeNull()
            Me(Me.tablemembers_user.id_party_timeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isid_88999_tjNull() As Boolean
            Return Me.IsNull(Me.tablemembers_user.id_88999_tjColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setid_88999_tjNull()
            Me(Me.tablemembers_user.id_88999_tjColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isid_88999_dateNull() As Boolean
            Return Me.IsNull(Me.tablemembers_user.id_88999_dateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setid_88999_dateNull()
            Me(Me.tablemembers_user.id_88999_dateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isid_bbs_picNull() As Boolean
            Return Me.IsNull(Me.tablemembers_user.id_bbs_picColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setid_bbs_picNull()
            Me(Me.tablemembers_user.id_bbs_picColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isid_bbs_ztNull() As Boolean
            Return Me.IsNull(Me.tablemembers_user.id_bbs_ztColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setid_bbs_ztNull()
            Me(Me.tablemembers_user.id_bbs_ztColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isid_artNull() As Boolean
            Return Me.IsNull(Me.tablemembers_user.id_artColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setid_artNull()
            Me(Me.tablemembers_user.id_artColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isid_email_kjNull() As Boolean
            Return Me.IsNull(Me.tablemembers_user.id_email_kjColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setid_email_kjNull()
            Me(Me.tablemembers_user.id_email_kjColumn) = Global.System.Convert.DBNull
        End Sub
        
    End Class
    
End Class

Partial Public Class mydbDataSet
    Inherits Global.System.Data.DataSet
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class members_userRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isid_qq_kjNull() As Boolean
            Return Me.IsNull(Me.tablemembers_user.id_qq_kjColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setid_qq_kjNull()
            Me(Me.tablemembers_user.id_qq_kjColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isid_msn_kjNull() As Boolean
            Return Me.IsNull(Me.tablemembers_user.id_msn_kjColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setid_msn_kjNull()
            Me(Me.tablemembers_user.id_msn_kjColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isid_yh_kjNull() As Boolean
            Return Me.IsNull(Me.tablemembers_user.id_yh_kjColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setid_yh_kjNull()
            Me(Me.tablemembers_user.id_yh_kjColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isid_sj_kjNull() As Boolean
            Return Me.IsNull(Me.tablemembers_user.id_sj_kjColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setid_sj_kjNull()
            Me(Me.tablemembers_user.id_sj_kjColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isid_tel_kjNull() As Boolean
            Return Me.IsNull(Me.tablemembers_user.id_tel_kjColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setid_tel_kjNull()
            Me(Me.tablemembers_user.id_tel_kjColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isid_zl_ztNull() As Boolean
            Return Me.IsNull(Me.tablemembers_user.id_zl_ztColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setid_zl_ztNull()
            Me(Me.tablemembers_user.id_zl_ztColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isid_ybNull() As Boolean
            Return Me.IsNull(Me.tablemembers_user.id_ybColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setid_ybNull()
            Me(Me.tablemembers_user.id_ybColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isid_from_dateNull() As Boolean
            Return Me.IsNull(Me.tablemembers_user.id_from_dateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setid_from_dateNull()
            Me(Me.tablemembers_user.id_from_dateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isid_end_dateNull() As Boolean
            Return Me.IsNull(Me.tablemembers_user.id_end_dateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setid_end_dateNull()
            Me(Me.tablemembers_user.id_end_dateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isid_email_numNull() As Boolean
            Return Me.IsNull(Me.tablemembers_user.id_email_numColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setid_email_numNull()
            Me(Me.tablemembers_user.id_email_numColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isid_zl_xtNull() As Boolean
            Return Me.IsNull(Me.tablemembers_user.id_zl_xtColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setid_zl_xtNull()
            Me(Me.tablemembers_user.id_zl_xtColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isid_tj_xtNull() As Boolean
            Return Me.IsNull(Me.tablemembers_user.id_tj_xtColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setid_tj_xtNull()
            Me(Me.tablemembers_user.id_tj_xtColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isid_tj_dayNull() As Boolean
            Return Me.IsNull(Me.tablemembers_user.id_tj_dayColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setid_tj_dayNull()
            Me(Me.tablemembers_user.id_tj_dayColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isid_msg_ztNull() As Boolean
            Return Me.IsNull(Me.tablemembers_user.id_msg_ztColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setid_msg_ztNull()
            Me(Me.tablemembers_user.id_msg_ztColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isid_live_dateNull() As Boolean
            Return Me.IsNull(Me.tablemembers_user.id_live_dateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setid_live_dateNull()
            Me(Me.tablemembers_user.id_live_dateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isid_uu_talkNull() As Boolean
            Return Me.IsNull(Me.tablemembers_user.id_uu_talkColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setid_uu_talkNull()
            Me(Me.tablemembers_user.id_uu_talkColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isid_uu_talk_ztNull() As Boolean
            Return Me.IsNull(Me.tablemembers_user.id_uu_talk_ztColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setid_uu_talk_ztNull()
            Me(Me.tablemembers_user.id_uu_talk_ztColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isid_dl_companyNull() As Boolean
            Return Me.IsNull(Me.tablemembers_user.id_dl_companyColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setid_dl_companyNull()
            Me(Me.tablemembers_user.id_dl_companyColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isid_dl_poepleNull() As Boolean
            Return Me.IsNull(Me.tablemembers_user.id_dl_poepleColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setid_dl_poepleNull()
            Me(Me.tablemembers_user.id_dl_poepleColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isid_winNull() As Boolean
            Return Me.IsNull(Me.tablemembers_user.id_winColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setid_winNull()
            Me(Me.tablemembers_user.id_winColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isid_outNull() As Boolean
            Return Me.IsNull(Me.tablemembers_user.id_outColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setid_outNull()
            Me(Me.tablemembers_user.id_outColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isid_docNull() As Boolean
            Return Me.IsNull(Me.tablemembers_user.id_docColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setid_docNull()
            Me(Me.tablemembers_user.id_docColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isid_bbs_dateNull() As Boolean
            Return Me.IsNull(Me.tablemembers_user.id_bbs_dateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setid_bbs_dateNull()
            Me(Me.tablemembers_user.id_bbs_dateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isid_dl_tjNull() As Boolean
            Return Me.IsNull(Me.tablemembers_user.id_dl_tjColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setid_dl_tjNull()
            Me(Me.tablemembers_user.id_dl_tjColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isid_dl_tj_numNull() As Boolean
            Return Me.IsNull(Me.tablemembers_user.id_dl_tj_numColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setid_dl_tj_numNull()
            Me(Me.tablemembers_user.id_dl_tj_numColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isid_dl_dateNull() As Boolean
            Return Me.IsNull(Me.tablemembers_user.id_dl_dateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setid_dl_dateNull()
            Me(Me.tablemembers_user.id_dl_dateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isid_dl_tj_dateNull() As Boolean
            Return Me.IsNull(Me.tablemembers_user.id_dl_tj_dateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setid_dl_tj_dateNull()
            Me(Me.tablemembers_user.id_dl_tj_dateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isid_88999_tj_dayNull() As Boolean
            Return Me.IsNull(Me.tablemembers_user.id_88999_tj_dayColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setid_88999_tj_dayNull()
            Me(Me.tablemembers_user.id_88999_tj_dayColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isid_88999_tj_numNull() As Boolean
            Return Me.IsNull(Me.tablemembers_user.id_88999_tj_numColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setid_88999_tj_numNull()
            Me(Me.tablemembers_user.id_88999_tj_numColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isid_log_dateNull() As Boolean
            Return Me.IsNull(Me.tablemembers_user.id_log_dateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setid_log_dateNull()
            Me(Me.tablemembers_user.id_log_dateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isid_rightidNull() As Boolean
            Return Me.IsNull(Me.tablemembers_user.id_rightidColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setid_rightidNull()
            Me(Me.tablemembers_user.id_rightidColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isid_dl_userNull() As Boolean
            Return Me.IsNull(Me.tablemembers_user.id_dl_userColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setid_dl_userNull()
            Me(Me.tablemembers_user.id_dl_userColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isid_dl_ClassNull() As Boolean
            Return Me.IsNull(Me.tablemembers_user.id_dl_ClassColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setid_dl_ClassNull()
            Me(Me.tablemembers_user.id_dl_ClassColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isid_dl_begindateNull() As Boolean
            Return Me.IsNull(Me.tablemembers_user.id_dl_begindateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setid_dl_begindateNull()
            Me(Me.tablemembers_user.id_dl_begindateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isid_dl_com_djNull() As Boolean
            Return Me.IsNull(Me.tablemembers_user.id_dl_com_djColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setid_dl_com_djNull()
            Me(Me.tablemembers_user.id_dl_com_djColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isid_dl_search_tjNull() As Boolean
            Return Me.IsNull(Me.tablemembers_user.id_dl_search_tjColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setid_dl_search_tjNull()
            Me(Me.tablemembers_user.id_dl_search_tjColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isid_dl_search_dateNull() As Boolean
            Return Me.IsNull(Me.tablemembers_user.id_dl_search_dateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setid_dl_search_dateNull()
            Me(Me.tablemembers_user.id_dl_search_dateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isid_dl_search_dayNull() As Boolean
            Return Me.IsNull(Me.tablemembers_user.id_dl_search_dayColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setid_dl_search_dayNull()
            Me(Me.tablemembers_user.id_dl_search_dayColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isid_dl_search_numNull() As Boolean
            Return Me.IsNull(Me.tablemembers_user.id_dl_search_numColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setid_dl_search_numNull()
            Me(Me.tablemembers_user.id_dl_search_numColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isid_tongji_dateNull() As Boolean
            Return Me.IsNull(Me.tablemembers_user.id_tongji_dateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setid_tongji_dateNull()
            Me(Me.tablemembers_user.id_tongji_dateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isid_email_newnumNull() As Boolean
            Return Me.IsNull(Me.tablemembers_user.id_email_newnumColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setid_email_newnumNull()
            Me(Me.tablemembers_user.id_email_newnumColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isid_gift_newnumNull() As Boolean
            Return Me.IsNull(Me.tablemembers_user.id_gift_newnumColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setid_gift_newnumNull()
            Me(Me.tablemembers_user.id_gift_newnumColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isid_dl_tj_companyNull() As Boolean
            Return Me.IsNull(Me.tablemembers_user.id_dl_tj_companyColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setid_dl_tj_companyNull()
            Me(Me.tablemembers_user.id_dl_tj_companyColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isid_site_classNull() As Boolean
            Return Me.IsNull(Me.tablemembers_user.id_site_classColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setid_site_classNull()
            Me(Me.tablemembers_user.id_site_classColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isid_vip_freeNull() As Boolean
            Return Me.IsNull(Me.tablemembers_user.id_vip_freeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setid_vip_freeNull()
            Me(Me.tablemembers_user.id_vip_freeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isid_reg_classNull() As Boolean
            Return Me.IsNull(Me.tablemembers_user.id_reg_classColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setid_reg_classNull()
            Me(Me.tablemembers_user.id_reg_classColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isid_log_site_dateNull() As Boolean
            Return Me.IsNull(Me.tablemembers_user.id_log_site_dateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setid_log_site_dateNull()
            Me(Me.tablemembers_user.id_log_site_dateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isid_site_nameNull() As Boolean
            Return Me.IsNull(Me.tablemembers_user.id_site_nameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setid_site_nameNull()
            Me(Me.tablemembers_user.id_site_nameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isid_bzNull() As Boolean
            Return Me.IsNull(Me.tablemembers_user.id_bzColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setid_bzNull()
            Me(Me.tablemembers_user.id_bzColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isid_da_ztNull() As Boolean
            Return Me.IsNull(Me.tablemembers_user.id_da_ztColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setid_da_ztNull()
            Me(Me.tablemembers_user.id_da_ztColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isid_da_dateNull() As Boolean
            Return Me.IsNull(Me.tablemembers_user.id_da_dateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setid_da_dateNull()
            Me(Me.tablemembers_user.id_da_dateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isid_time_dateNull() As Boolean
            Return Me.IsNull(Me.tablemembers_user.id_time_dateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setid_time_dateNull()
            Me(Me.tablemembers_user.id_time_dateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isid_time_ztNull() As Boolean
            Return Me.IsNull(Me.tablemembers_user.id_time_ztColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setid_time_ztNull()
            Me(Me.tablemembers_user.id_time_ztColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isid_time_classNull() As Boolean
            Return Me.IsNull(Me.tablemembers_user.id_time_classColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setid_time_classNull()
            Me(Me.tablemembers_user.id_time_classColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isid_zf_dateNull() As Boolean
            Return Me.IsNull(Me.tablemembers_user.id_zf_dateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setid_zf_dateNull()
            Me(Me.tablemembers_user.id_zf_dateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isid_right_ztNull() As Boolean
            Return Me.IsNull(Me.tablemembers_user.id_right_ztColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setid_right_ztNull()
            Me(Me.tablemembers_user.id_right_ztColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isid_DNA_cityNull() As Boolean
            Return Me.IsNull(Me.tablemembers_user.id_DNA_cityColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setid_DNA_cityNull()
            Me(Me.tablemembers_user.id_DNA_cityColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isid_DNANull() As Boolean
            Return Me.IsNull(Me.tablemembers_user.id_DNAColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setid_DNANull()
            Me(Me.tablemembers_user.id_DNAColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isid_bbs_txNull() As Boolean
            Return Me.IsNull(Me.tablemembers_user.id_bbs_txColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setid_bbs_txNull()
            Me(Me.tablemembers_user.id_bbs_txColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isid_bbs_pic_numNull() As Boolean
            Return Me.IsNull(Me.tablemembers_user.id_bbs_pic_numColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setid_bbs_pic_numNull()
            Me(Me.tablemembers_user.id_bbs_pic_numColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isid_view_ztNull() As Boolean
            Return Me.IsNull(Me.tablemembers_user.id_view_ztColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setid_view_ztNull()
            Me(Me.tablemembers_user.id_view_ztColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isid_online_ztNull() As Boolean
            Return Me.IsNull(Me.tablemembers_user.id_online_ztColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setid_online_ztNull()
            Me(Me.tablemembers_user.id_online_ztColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isid_look_ztNull() As Boolean
            Return Me.IsNull(Me.tablemembers_user.id_look_ztColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setid_look_ztNull()
            Me(Me.tablemembers_user.id_look_ztColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isid_guanzhu_ztNull() As Boolean
            Return Me.IsNull(Me.tablemembers_user.id_guanzhu_ztColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setid_guanzhu_ztNull()
            Me(Me.tablemembers_user.id_guanzhu_ztColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isid_contact_ztNull() As Boolean
            Return Me.IsNull(Me.tablemembers_user.id_contact_ztColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setid_contact_ztNull()
            Me(Me.tablemembers_user.id_contact_ztColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isid_members_ztNull() As Boolean
            Return Me.IsNull(Me.tablemembers_user.id_members_ztColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setid_members_ztNull()
            Me(Me.tablemembers_user.id_members_ztColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isid_order_dateNull() As Boolean
            Return Me.IsNull(Me.tablemembers_user.id_order_dateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setid_order_dateNull()
            Me(Me.tablemembers_user.id_order_dateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isid_order_site_dateNull() As Boolean
            Return Me.IsNull(Me.tablemembers_user.id_order_site_dateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setid_order_site_dateNull()
            Me(Me.tablemembers_user.id_order_site_dateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isid_order_login_dateNull() As Boolean
            Return Me.IsNull(Me.tablemembers_user.id_order_login_dateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setid_order_login_dateNull()
            Me(Me.tablemembers_user.id_order_login_dateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isid_order_loginNull() As Boolean
            Return Me.IsNull(Me.tablemembers_user.id_order_loginColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setid_order_loginNull()
            Me(Me.tablemembers_user.id_order_loginColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isid_ms_txtNull() As Boolean
            Return Me.IsNull(Me.tablemembers_user.id_ms_txtColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setid_ms_txtNull()
            Me(Me.tablemembers_user.id_ms_txtColumn) = Global.System.Convert.DBNull
        End Sub
        
    End Class
    
End Class
