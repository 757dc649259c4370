Partial Public Class mydbDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class members_userDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property id_code_ztColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnid_code_zt
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property id_paixuColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnid_paixu
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property id_IPColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnid_IP
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property id_onlineColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnid_online
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property id_txt_numColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnid_txt_num
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property id_adsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnid_ads
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property id_eoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnid_eo
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property id_carColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnid_car
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property id_yahooColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnid_yahoo
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property id_emailaaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnid_emailaa
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property id_lxColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnid_lx
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property id_MSNColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnid_MSN
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property id_uu_dateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnid_uu_date
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property id_px_dateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnid_px_date
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property id_reasonColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnid_reason
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property id_party_dayColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnid_party_day
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property id_party_timeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnid_party_time
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property id_88999_tjColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnid_88999_tj
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property id_88999_dateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnid_88999_date
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property id_bbs_picColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnid_bbs_pic
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property id_bbs_ztColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnid_bbs_zt
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property id_artColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnid_art
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property id_email_kjColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnid_email_kj
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property id_qq_kjColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnid_qq_kj
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property id_msn_kjColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnid_msn_kj
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property id_yh_kjColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnid_yh_kj
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property id_sj_kjColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnid_sj_kj
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property id_tel_kjColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnid_tel_kj
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property id_zl_ztColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnid_zl_zt
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property id_ybColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnid_yb
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property id_from_dateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnid_from_date
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property id_end_dateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnid_end_date
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property id_email_numColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnid_email_num
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property id_zl_xtColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnid_zl_xt
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property id_tj_xtColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnid_tj_xt
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property id_tj_dayColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnid_tj_day
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property id_msg_ztColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnid_msg_zt
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property id_live_dateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnid_live_date
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property id_uu_talkColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnid_uu_talk
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property id_uu_talk_ztColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnid_uu_talk_zt
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property id_dl_companyColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnid_dl_company
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property id_dl_poepleColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnid_dl_poeple
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property id_winColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnid_win
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property id_outColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnid_out
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property id_docColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnid_doc
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property id_bbs_dateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnid_bbs_date
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property id_dl_tjColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnid_dl_tj
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property id_dl_tj_numColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnid_dl_tj_num
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property id_dl_dateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnid_dl_date
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property id_dl_tj_dateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnid_dl_tj_date
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property id_88999_tj_dayColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnid_88999_tj_day
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property id_88999_tj_numColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnid_88999_tj_num
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property id_log_dateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnid_log_date
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property id_rightidColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnid_rightid
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property id_dl_userColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnid_dl_user
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property id_dl_ClassColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnid_dl_Class
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property id_dl_begindateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnid_dl_begindate
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property id_dl_com_djColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnid_dl_com_dj
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property id_dl_search_tjColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnid_dl_search_tj
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property id_dl_search_dateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnid_dl_search_date
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property id_dl_search_dayColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnid_dl_search_day
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property id_dl_search_numColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnid_dl_search_num
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property id_tongji_dateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnid_tongji_date
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property id_email_newnumColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnid_email_newnum
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property id_gift_newnumColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnid_gift_newnum
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property id_dl_tj_companyColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnid_dl_tj_company
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property id_site_classColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnid_site_class
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property id_vip_freeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnid_vip_free
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property id_reg_classColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnid_reg_class
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property id_log_site_dateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnid_log_site_date
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property id_site_nameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnid_site_name
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property id_bzColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnid_bz
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property id_da_ztColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnid_da_zt
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property id_da_dateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnid_da_date
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property id_time_dateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnid_time_date
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property id_time_ztColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnid_time_zt
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property id_time_classColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnid_time_class
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property id_zf_dateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnid_zf_date
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property id_right_ztColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnid_right_zt
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property id_DNA_cityColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnid_DNA_city
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property id_DNAColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnid_DNA
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property id_bbs_txColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnid_bbs_tx
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property id_bbs_pic_numColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnid_bbs_pic_num
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property id_view_ztColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnid_view_zt
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property id_online_ztColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnid_online_zt
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property id_look_ztColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnid_look_zt
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property id_guanzhu_ztColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnid_guanzhu_zt
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property id_contact_ztColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnid_contact_zt
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property id_members_ztColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnid_members_zt
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property id_order_dateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnid_order_date
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property id_order_site_dateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnid_order_site_date
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property id_order_login_dateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnid_order_login_date
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property id_order_loginColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnid_order_login
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property id_ms_txtColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnid_ms_txt
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property id_sys_ztColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnid_sys_zt
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property id_ChannelColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnid_Channel
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property id_printColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnid_print
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Default Public ReadOnly Property Item(ByVal index As Integer) As members_userRow
            Get
                Return CType(Me.Rows(index),members_userRow)
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Overloads Sub Addmembers_userRow(ByVal row As members_userRow)
            Me.Rows.Add(row)
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Overloads Function Addmembers_userRow( _
                    ByVal id_num As Integer,  _
                    ByVal id_ads1 As String,  _
                    ByVal id_email As String,  _
                    ByVal id_psd As String,  _
                    ByVal id_nick As String,  _
                    ByVal Id_sex As String,  _
                    ByVal id_birth As String,  _
                    ByVal id_age As Integer,  _
                    ByVal id_star As String,  _
                    ByVal id_anas As String,  _
                    ByVal id_high As String,  _
                    ByVal id_mar As String,  _
                    ByVal id_mingzu As String,  _
                    ByVal id_edu As String,  _
                    ByVal id_work As String,  _
                    ByVal id_money As String,  _
                    ByVal id_city As String,  _
                    ByVal id_city1 As String,  _
                    ByVal id_city2 As String,  _
                    ByVal id_ads2 As String,  _
                    ByVal id_mail_all As String,  _
                    ByVal id_body As String,  _
                    ByVal id_face As String,  _
                    ByVal id_xg As String,  _
                    ByVal id_weight As String,  _
                    ByVal id_truename As String,  _
                    ByVal id_card As String,  _
                    ByVal id_child As String,  _
                    ByVal id_family As String,  _
                    ByVal id_house As String,  _
                    ByVal id_company As String,  _
                    ByVal id_school As String,  _
                    ByVal id_tel As String,  _
                    ByVal id_sj As String,  _
                    ByVal id_qq As String,  _
                    ByVal id_whotj_num As String,  _
                    ByVal id_txt As String,  _
                    ByVal id_txt_zt As Integer,  _
                    ByVal id_UU As Integer,  _
                    ByVal id_photo As String,  _
                    ByVal id_photo_zt As Integer,  _
                    ByVal id_photo_dj As Integer,  _
                    ByVal id_photo_psd As String,  _
                    ByVal id_photo_url As String,  _
                    ByVal id_photo_sh As Integer,  _
                    ByVal id_photo_date As Date,  _
                    ByVal id_mymap_zt As Integer,  _
                    ByVal id_video As Integer,  _
                    ByVal id_my_star As Integer,  _
                    ByVal id_meili As Integer,  _
                    ByVal id_login_date As Date,  _
                    ByVal id_date As Date,  _
                    ByVal id_login_num As Integer,  _
                    ByVal id_look_num As Integer,  _
                    ByVal id_class As Integer,  _
                    ByVal id_pass As Integer,  _
                    ByVal id_sh As Integer,  _
                    ByVal id_sh_times As Integer,  _
                    ByVal id_sh_date As Date,  _
                    ByVal id_tj As Integer,  _
                    ByVal id_tj_num As Integer,  _
                    ByVal id_tj_date As Date,  _
                    ByVal id_tj_index As Integer,  _
                    ByVal id_good_zt As Integer,  _
                    ByVal id_zy_zt As Integer,  _
                    ByVal id_zt As Integer,  _
                    ByVal id_code_zt As Integer,  _
                    ByVal id_paixu As Integer,  _
                    ByVal id_IP As String,  _
                    ByVal id_online As Integer,  _
                    ByVal id_txt_num As Integer,  _
                    ByVal id_ads As String,  _
                    ByVal id_eo As Integer,  _
                    ByVal id_car As String,  _
                    ByVal id_yahoo As String,  _
                    ByVal id_emailaa As String,  _
                    ByVal id_lx As String,  _
                    ByVal id_MSN As String,  _
                    ByVal id_uu_date As Date,  _
                    ByVal id_px_date As Date,  _
                    ByVal id_reason As String,  _
                    ByVal id_party_day As String,  _
                    ByVal id_party_time As String,  _
                    ByVal id_88999_tj As Integer,  _
                    ByVal id_88999_date As Date,  _
                    ByVal id_bbs_pic As Integer,  _
                    ByVal id_bbs_zt As Integer,  _
                    ByVal id_art As Integer,  _
                    ByVal id_email_kj As Integer,  _
                    ByVal id_qq_kj As Integer,  _
                    ByVal id_msn_kj As Integer,  _
                    ByVal id_yh_kj As Integer,  _
                    ByVal id_sj_kj As Integer,  _
                    ByVal id_tel_kj As Integer,  _
                    ByVal id_zl_zt As Integer,  _
                    ByVal id_yb As String,  _
                    ByVal id_from_date As Date,  _
                    ByVal id_end_date As Date,  _
                    ByVal id_email_num As Integer,  _
                    ByVal id_zl_xt As Integer,  _
                    ByVal id_tj_xt As Integer,  _
                    ByVal id_tj_day As Integer,  _
                    ByVal id_msg_zt As Integer,  _
                    ByVal id_live_date As Date,  _
                    ByVal id_uu_talk As Integer,  _
                    ByVal id_uu_talk_zt As Integer,  _
                    ByVal id_dl_company As Integer,  _
                    ByVal id_dl_poeple As Integer,  _
                    ByVal id_win As Integer,  _
                    ByVal id_out As Integer,  _
                    ByVal id_doc As Integer,  _
                    ByVal id_bbs_date As Date,  _
                    ByVal id_dl_tj As Integer,  _
                    ByVal id_dl_tj_num As Integer,  _
                    ByVal id_dl_date As Date,  _
                    ByVal id_dl_tj_date As Date,  _
                    ByVal id_88999_tj_day As Integer,  _
                    ByVal id_88999_tj_num As Integer,  _
                    ByVal id_log_date As Date,  _
                    ByVal id_rightid As Integer,  _
                    ByVal id_dl_user As Integer,  _
                    ByVal id_dl_Class As Integer,  _
                    ByVal id_dl_begindate As Date,  _
                    ByVal id_dl_com_dj As Integer,  _
                    ByVal id_dl_search_tj As Integer,  _
                    ByVal id_dl_search_date As Date,  _
                    ByVal id_dl_search_day As Integer,  _
                    ByVal id_dl_search_num As Integer,  _
                    ByVal id_tongji_date As Date,  _
                    ByVal id_email_newnum As Integer,  _
                    ByVal id_gift_newnum As Integer,  _
                    ByVal id_dl_tj_company As Integer,  _
                    ByVal id_site_class As Integer,  _
                    ByVal id_vip_free As Integer,  _
                    ByVal id_reg_class As Integer,  _
                    ByVal id_log_site_date As Date,  _
                    ByVal id_site_name As String,  _
                    ByVal id_bz As String,  _
                    ByVal id_da_zt As Integer,  _
                    ByVal id_da_date As Date,  _
                    ByVal id_time_date As Date,  _
                    ByVal id_time_zt As Integer,  _
                    ByVal id_time_class As Integer,  _
                    ByVal id_zf_date As Date,  _
                    ByVal id_right_zt As Integer,  _
                    ByVal id_DNA_city As String,  _
                    ByVal id_DNA As String,  _
                    ByVal id_bbs_tx As Integer,  _
                    ByVal id_bbs_pic_num As Integer,  _
                    ByVal id_view_zt As Integer,  _
                    ByVal id_online_zt As Integer,  _
                    ByVal id_look_zt As Integer,  _
                    ByVal id_guanzhu_zt As Integer,  _
                    ByVal id_contact_zt As Integer,  _
                    ByVal id_members_zt As Integer,  _
                    ByVal id_order_date As Date,  _
                    ByVal id_order_site_date As Date,  _
                    ByVal id_order_login_date As Date,  _
                    ByVal id_order_login As Date,  _
                    ByVal id_ms_txt As String,  _
                    ByVal id_sys_zt As Integer,  _
                    ByVal id_Channel As Integer,  _
                    ByVal id_print As Integer) As members_userRow
            Dim rowmembers_userRow As members_userRow = CType(Me.NewRow,members_userRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, id_num, id_ads1, id_email, id_psd, id_nick, Id_sex, id_birth, id_age, id_star, id_anas, id_high, id_mar, id_mingzu, id_edu, id_work, id_money, id_city, id_city1, id_city2, id_ads2, id_mail_all, id_body, id_face, id_xg, id_weight, id_truename, id_card, id_child, id_family, id_house, id_company, id_school, id_tel, id_sj, id_qq, id_whotj_num, id_txt, id_txt_zt, id_UU, id_photo, id_photo_zt, id_photo_dj, id_photo_psd, id_photo_url, id_photo_sh, id_photo_date, id_mymap_zt, id_video, id_my_star, id_meili, id_login_date, id_date, id_login_num, id_look_num, id_class, id_pass, id_sh, id_sh_times, id_sh_date, id_tj, id_tj_num, id_tj_date, id_tj_index, id_good_zt, id_zy_zt, id_zt, id_code_zt, id_paixu, id_IP, id_online, id_txt_num, id_ads, id_eo, id_car, id_yahoo, id_emailaa, id_lx, id_MSN, id_uu_date, id_px_date, id_reason, id_party_day, id_party_time, id_88999_tj, id_88999_date, id_bbs_pic, id_bbs_zt, id_art, id_email_kj, id_qq_kj, id_msn_kj, id_yh_kj, id_sj_kj, id_tel_kj, id_zl_zt, id_yb, id_from_date, id_end_date, id_email_num, id_zl_xt, id_tj_xt, id_tj_day, id_msg_zt, id_live_date, id_uu_talk, id_uu_talk_zt, id_dl_company, id_dl_poeple, id_win, id_out, id_doc, id_bbs_date, id_dl_tj, id_dl_tj_num, id_dl_date, id_dl_tj_date, id_88999_tj_day, id_88999_tj_num, id_log_date, id_rightid, id_dl_user, id_dl_Class, id_dl_begindate, id_dl_com_dj, id_dl_search_tj, id_dl_search_date, id_dl_search_day, id_dl_search_num, id_tongji_date, id_email_newnum, id_gift_newnum, id_dl_tj_company, id_site_class, id_vip_free, id_reg_class, id_log_site_date, id_site_name, id_bz, id_da_zt, id_da_date, id_time_date, id_time_zt, id_time_class, id_zf_date, id_right_zt, id_DNA_city, id_DNA, id_bbs_tx, id_bbs_pic_num, id_view_zt, id_online_zt, id_look_zt, id_guanzhu_zt, id_contact_zt, id_members_zt, id_order_date, id_order_site_date, id_order_login_date, id_order_login, id_ms_txt, id_sys_zt, id_Channel, id_print}
            rowmembers_userRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowmembers_userRow)
            Return rowmembers_userRow
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function FindByid(ByVal id As Integer) As members_userRow
            Return CType(Me.Rows.Find(New Object() {id}),members_userRow)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As members_userDataTable = CType(MyBase.Clone,members_userDataTable)
            cln.InitVars
            Return cln
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New members_userDataTable
        End Function

    End Class

End Class
