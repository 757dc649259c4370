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
