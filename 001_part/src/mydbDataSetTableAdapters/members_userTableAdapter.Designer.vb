Namespace mydbDataSetTableAdapters
    
    Partial Public Class members_userTableAdapter
        Inherits Global.System.ComponentModel.Component
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Insert, true)>  _
        Public Overloads Overridable Function Insert(ByVal id_num As Global.System.Nullable(Of Integer), ByVal id_ads1 As String, ByVal id_email As String, ByVal id_psd As String, ByVal id_nick As String, ByVal Id_sex As String, ByVal id_birth As String, ByVal id_age As Global.System.Nullable(Of Integer), ByVal id_star As String, ByVal id_anas As String, ByVal id_high As String, ByVal id_mar As String, ByVal id_mingzu As String, ByVal id_edu As String, ByVal id_work As String, ByVal id_money As String, ByVal id_city As String, ByVal id_city1 As String, ByVal id_city2 As String, ByVal id_ads2 As String, ByVal id_mail_all As String, ByVal id_body As String, ByVal id_face As String, ByVal id_xg As String, ByVal id_weight As String, ByVal id_truename As String, ByVal id_card As String, ByVal id_child As String, ByVal id_family As String, ByVal id_house As String, ByVal id_company As String, ByVal id_school As String, ByVal id_tel As String, ByVal id_sj As String, ByVal id_qq As String, ByVal id_whotj_num As String, ByVal id_txt As String, ByVal id_txt_zt As Global.System.Nullable(Of Integer), ByVal id_UU As Global.System.Nullable(Of Integer), ByVal id_photo As String, ByVal id_photo_zt As Global.System.Nullable(Of Integer), ByVal id_photo_dj As Global.System.Nullable(Of Integer), ByVal id_photo_psd As String, ByVal id_photo_url As String, ByVal id_photo_sh As Global.System.Nullable(Of Integer), ByVal id_photo_date As Global.System.Nullable(Of Date), ByVal id_mymap_zt As Global.System.Nullable(Of Integer), ByVal id_video As Global.System.Nullable(Of Integer), ByVal id_my_star As Global.System.Nullable(Of Integer), ByVal id_meili As Global.System.Nullable(Of Integer), ByVal id_login_date As Global.System.Nullable(Of Date), ByVal id_date As Global.System.Nullable(Of Date), ByVal id_login_num As Global.System.Nullable(Of Integer), ByVal id_look_num As Global.System.Nullable(Of Integer), ByVal id_class As Global.System.Nullable(Of Integer), ByVal id_pass As Global.System.Nullable(Of Integer), ByVal id_sh As Global.System.Nullable(Of Integer), ByVal id_sh_times As Global.System.Nullable(Of Integer), ByVal id_sh_date As Global.System.Nullable(Of Date), ByVal id_tj As Global.System.Nullable(Of Integer), ByVal id_tj_num As Global.System.Nullable(Of Integer), ByVal id_tj_date As Global.System.Nullable(Of Date), ByVal id_tj_index As Global.System.Nullable(Of Integer), ByVal id_good_zt As Global.System.Nullable(Of Integer), ByVal id_zy_zt As Global.System.Nullable(Of Integer), ByVal id_zt As Global.System.Nullable(Of Integer), ByVal id_code_zt As Global.System.Nullable(Of Integer), ByVal id_paixu As Global.System.Nullable(Of Integer), ByVal id_IP As String, ByVal id_online As Global.System.Nullable(Of Integer), ByVal id_txt_num As Global.System.Nullable(Of Integer), ByVal id_ads As String, ByVal id_eo As Global.System.Nullable(Of Integer), ByVal id_car As String, ByVal id_yahoo As String, ByVal id_emailaa As String, ByVal id_lx As String, ByVal id_MSN As String, ByVal id_uu_date As Global.System.Nullable(Of Date), ByVal id_px_date As Global.System.Nullable(Of Date), ByVal id_reason As String, ByVal id_party_day As String, ByVal id_party_time As String, ByVal id_88999_tj As Global.System.Nullable(Of Integer), ByVal id_88999_date As Global.System.Nullable(Of Date), ByVal id_bbs_pic As Global.System.Nullable(Of Integer), ByVal id_bbs_zt As Global.System.Nullable(Of Integer), ByVal id_art As Global.System.Nullable(Of Integer), ByVal id_email_kj As Global.System.Nullable(Of Integer), ByVal id_qq_kj As Global.System.Nullable(Of Integer), ByVal id_msn_kj As Global.System.Nullable(Of Integer), ByVal id_yh_kj As Global.System.Nullable(Of Integer), ByVal id_sj_kj As Global.System.Nullable(Of Integer), ByVal id_tel_kj As Global.System.Nullable(Of Integer), ByVal id_zl_zt As Global.System.Nullable(Of Integer), ByVal id_yb As String, ByVal id_from_date As Global.System.Nullable(Of Date), ByVal id_end_date As Global.System.Nullable(Of Date), ByVal id_email_num As Global.System.Nullable(Of Integer), ByVal id_zl_xt As Global.System.Nullable(Of Integer), ByVal id_tj_xt As Global.System.Nullable(Of Integer), ByVal id_tj_day As Global.System.Nullable(Of Integer), ByVal id_msg_zt As Global.System.Nullable(Of Integer), ByVal id_live_date As Global.System.Nullable(Of Date), ByVal id_uu_talk As Global.System.Nullable(Of Integer), ByVal id_uu_talk_zt As Global.System.Nullable(Of Integer), ByVal id_dl_company As Global.System.Nullable(Of Integer), ByVal id_dl_poeple As Global.System.Nullable(Of Integer), ByVal id_win As Global.System.Nullable(Of Integer), ByVal id_out As Global.System.Nullable(Of Integer), ByVal id_doc As Global.System.Nullable(Of Integer), ByVal id_bbs_date As Global.System.Nullable(Of Date), ByVal id_dl_tj As Global.System.Nullable(Of Integer), ByVal id_dl_tj_num As Global.System.Nullable(Of Integer), ByVal id_dl_date As Global.System.Nullable(Of Date), ByVal id_dl_tj_date As Global.System.Nullable(Of Date), ByVal id_88999_tj_day As Global.System.Nullable(Of Integer), ByVal id_88999_tj_num As Global.System.Nullable(Of Integer), ByVal id_log_date As Global.System.Nullable(Of Date), ByVal id_rightid As Global.System.Nullable(Of Integer), ByVal id_dl_user As Global.System.Nullable(Of Integer), ByVal id_dl_Class As Global.System.Nullable(Of Integer), ByVal id_dl_begindate As Global.System.Nullable(Of Date), ByVal id_dl_com_dj As Global.System.Nullable(Of Integer), ByVal id_dl_search_tj As Global.System.Nullable(Of Integer), ByVal id_dl_search_date As Global.System.Nullable(Of Date), ByVal id_dl_search_day As Global.System.Nullable(Of Integer), ByVal id_dl_search_num As Global.System.Nullable(Of Integer), ByVal id_tongji_date As Global.System.Nullable(Of Date), ByVal id_email_newnum As Global.System.Nullable(Of Integer), ByVal id_gift_newnum As Global.System.Nullable(Of Integer), ByVal id_dl_tj_company As Global.System.Nullable(Of Integer), ByVal id_site_class As Global.System.Nullable(Of Integer), ByVal id_vip_free As Global.System.Nullable(Of Integer), ByVal id_reg_class As Global.System.Nullable(Of Integer), ByVal id_log_site_date As Global.System.Nullable(Of Date), ByVal id_site_name As String, ByVal id_bz As String, ByVal id_da_zt As Global.System.Nullable(Of Integer), ByVal id_da_date As Global.System.Nullable(Of Date), ByVal id_time_date As Global.System.Nullable(Of Date), ByVal id_time_zt As Global.System.Nullable(Of Integer), ByVal id_time_class As Global.System.Nullable(Of Integer), ByVal id_zf_date As Global.System.Nullable(Of Date), ByVal id_right_zt As Global.System.Nullable(Of Integer), ByVal id_DNA_city As String, ByVal id_DNA As String, ByVal id_bbs_tx As Global.System.Nullable(Of Integer), ByVal id_bbs_pic_num As Global.System.Nullable(Of Integer), ByVal id_view_zt As Global.System.Nullable(Of Integer), ByVal id_online_zt As Global.System.Nullable(Of Integer), ByVal id_look_zt As Global.System.Nullable(Of Integer), ByVal id_guanzhu_zt As Global.System.Nullable(Of Integer), ByVal id_contact_zt As Global.System.Nullable(Of Integer), ByVal id_members_zt As Global.System.Nullable(Of Integer), ByVal id_order_date As Global.System.Nullable(Of Date), ByVal id_order_site_date As Global.System.Nullable(Of Date), ByVal id_order_login_date As Global.System.Nullable(Of Date), ByVal id_order_login As Global.System.Nullable(Of Date), ByVal id_ms_txt As String, ByVal id_sys_zt As Global.System.Nullable(Of Integer), ByVal id_Channel As Global.System.Nullable(Of Integer), ByVal id_print As Global.System.Nullable(Of Integer)) As Integer
            If (id_num.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(0).Value = CType(id_num.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(0).Value = Global.System.DBNull.Value
            End If
            If (id_ads1 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(1).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(1).Value = CType(id_ads1,String)
            End If
            If (id_email Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(2).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(2).Value = CType(id_email,String)
            End If
            If (id_psd Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(3).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(3).Value = CType(id_psd,String)
            End If
            If (id_nick Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(4).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(4).Value = CType(id_nick,String)
            End If
            If (Id_sex Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(5).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(5).Value = CType(Id_sex,String)
            End If
            If (id_birth Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(6).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(6).Value = CType(id_birth,String)
            End If
            If (id_age.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(7).Value = CType(id_age.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(7).Value = Global.System.DBNull.Value
            End If
            If (id_star Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(8).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(8).Value = CType(id_star,String)
            End If
            If (id_anas Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(9).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(9).Value = CType(id_anas,String)
            End If
            If (id_high Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(10).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(10).Value = CType(id_high,String)
            End If
            If (id_mar Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(11).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(11).Value = CType(id_mar,String)
            End If
            If (id_mingzu Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(12).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(12).Value = CType(id_mingzu,String)
            End If
            If (id_edu Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(13).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(13).Value = CType(id_edu,String)
            End If
            If (id_work Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(14).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(14).Value = CType(id_work,String)
            End If
            If (id_money Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(15).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(15).Value = CType(id_money,String)
            End If
            If (id_city Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(16).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(16).Value = CType(id_city,String)
            End If
            If (id_city1 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(17).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(17).Value = CType(id_city1,String)
            End If
            If (id_city2 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(18).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(18).Value = CType(id_city2,String)
            End If
            If (id_ads2 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(19).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(19).Value = CType(id_ads2,String)
            End If
            If (id_mail_all Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(20).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(20).Value = CType(id_mail_all,String)
            End If
            If (id_body Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(21).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(21).Value = CType(id_body,String)
            End If
            If (id_face Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(22).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(22).Value = CType(id_face,String)
            End If
            If (id_xg Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(23).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(23).Value = CType(id_xg,String)
            End If
            If (id_weight Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(24).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(24).Value = CType(id_weight,String)
            End If
            If (id_truename Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(25).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(25).Value = CType(id_truename,String)
            End If
            If (id_card Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(26).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(26).Value = CType(id_card,String)
            End If
            If (id_child Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(27).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(27).Value = CType(id_child,String)
            End If
            If (id_family Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(28).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(28).Value = CType(id_family,String)
            End If
            If (id_house Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(29).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(29).Value = CType(id_house,String)
            End If
            If (id_company Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(30).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(30).Value = CType(id_company,String)
            End If
            If (id_school Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(31).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(31).Value = CType(id_school,String)
            End If
            If (id_tel Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(32).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(32).Value = CType(id_tel,String)
            End If
            If (id_sj Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(33).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(33).Value = CType(id_sj,String)
            End If
            If (id_qq Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(34).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(34).Value = CType(id_qq,String)
            End If
            If (id_whotj_num Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(35).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(35).Value = CType(id_whotj_num,String)
            End If
            If (id_txt Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(36).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(36).Value = CType(id_txt,String)
            End If
            If (id_txt_zt.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(37).Value = CType(id_txt_zt.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(37).Value = Global.System.DBNull.Value
            End If
            If (id_UU.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(38).Value = CType(id_UU.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(38).Value = Global.System.DBNull.Value
            End If
            If (id_photo Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(39).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(39).Value = CType(id_photo,String)
            End If
            If (id_photo_zt.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(40).Value = CType(id_photo_zt.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(40).Value = Global.System.DBNull.Value
            End If
            If (id_photo_dj.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(41).Value = CType(id_photo_dj.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(41).Value = Global.System.DBNull.Value
            End If
            If (id_photo_psd Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(42).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(42).Value = CType(id_photo_psd,String)
            End If
            If (id_photo_url Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(43).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(43).Value = CType(id_photo_url,String)
            End If
            If (id_photo_sh.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(44).Value = CType(id_photo_sh.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(44).Value = Global.System.DBNull.Value
            End If
            If (id_photo_date.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(45).Value = CType(id_photo_date.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(45).Value = Global.System.DBNull.Value
            End If
            If (id_mymap_zt.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(46).Value = CType(id_mymap_zt.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(46).Value = Global.System.DBNull.Value
            End If
            If (id_video.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(47).Value = CType(id_video.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(47).Value = Global.System.DBNull.Value
            End If
            If (id_my_star.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(48).Value = CType(id_my_star.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(48).Value = Global.System.DBNull.Value
            End If
            If (id_meili.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(49).Value = CType(id_meili.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(49).Value = Global.System.DBNull.Value
            End If
            If (id_login_date.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(50).Value = CType(id_login_date.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(50).Value = Global.System.DBNull.Value
            End If
            If (id_date.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(51).Value = CType(id_date.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(51).Value = Global.System.DBNull.Value
            End If
            If (id_login_num.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(52).Value = CType(id_login_num.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(52).Value = Global.System.DBNull.Value
            End If
            If (id_look_num.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(53).Value = CType(id_look_num.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(53).Value = Global.System.DBNull.Value
            End If
            If (id_class.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(54).Value = CType(id_class.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(54).Value = Global.System.DBNull.Value
            End If
            If (id_pass.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(55).Value = CType(id_pass.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(55).Value = Global.System.DBNull.Value
            End If
            If (id_sh.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(56).Value = CType(id_sh.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(56).Value = Global.System.DBNull.Value
            End If
            If (id_sh_times.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(57).Value = CType(id_sh_times.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(57).Value = Global.System.DBNull.Value
            End If
            If (id_sh_date.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(58).Value = CType(id_sh_date.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(58).Value = Global.System.DBNull.Value
            End If
            If (id_tj.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(59).Value = CType(id_tj.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(59).Value = Global.System.DBNull.Value
            End If
            If (id_tj_num.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(60).Value = CType(id_tj_num.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(60).Value = Global.System.DBNull.Value
            End If
            If (id_tj_date.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(61).Value = CType(id_tj_date.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(61).Value = Global.System.DBNull.Value
            End If
            If (id_tj_index.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(62).Value = CType(id_tj_index.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(62).Value = Global.System.DBNull.Value
            End If
            If (id_good_zt.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(63).Value = CType(id_good_zt.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(63).Value = Global.System.DBNull.Value
            End If
            If (id_zy_zt.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(64).Value = CType(id_zy_zt.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(64).Value = Global.System.DBNull.Value
            End If
            If (id_zt.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(65).Value = CType(id_zt.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(65).Value = Global.System.DBNull.Value
            End If
            If (id_code_zt.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(66).Value = CType(id_code_zt.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(66).Value = Global.System.DBNull.Value
            End If
            If (id_paixu.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(67).Value = CType(id_paixu.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(67).Value = Global.System.DBNull.Value
            End If
            If (id_IP Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(68).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(68).Value = CType(id_IP,String)
            End If
            If (id_online.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(69).Value = CType(id_online.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(69).Value = Global.System.DBNull.Value
            End If
            If (id_txt_num.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(70).Value = CType(id_txt_num.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(70).Value = Global.System.DBNull.Value
            End If
            If (id_ads Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(71).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(71).Value = CType(id_ads,String)
            End If
            If (id_eo.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(72).Value = CType(id_eo.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(72).Value = Global.System.DBNull.Value
            End If
            If (id_car Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(73).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(73).Value = CType(id_car,String)
            End If
            If (id_yahoo Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(74).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(74).Value = CType(id_yahoo,String)
            End If
            If (id_emailaa Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(75).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(75).Value = CType(id_emailaa,String)
            End If
            If (id_lx Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(76).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(76).Value = CType(id_lx,String)
            End If
            If (id_MSN Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(77).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(77).Value = CType(id_MSN,String)
            End If
            If (id_uu_date.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(78).Value = CType(id_uu_date.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(78).Value = Global.System.DBNull.Value
            End If
            If (id_px_date.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(79).Value = CType(id_px_date.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(79).Value = Global.System.DBNull.Value
            End If
            If (id_reason Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(80).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(80).Value = CType(id_reason,String)
            End If
            If (id_party_day Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(81).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(81).Value = CType(id_party_day,String)
            End If
            If (id_party_time Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(82).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(82).Value = CType(id_party_time,String)
            End If
            If (id_88999_tj.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(83).Value = CType(id_88999_tj.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(83).Value = Global.System.DBNull.Value
            End If
            If (id_88999_date.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(84).Value = CType(id_88999_date.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(84).Value = Global.System.DBNull.Value
            End If
            If (id_bbs_pic.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(85).Value = CType(id_bbs_pic.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(85).Value = Global.System.DBNull.Value
            End If
            If (id_bbs_zt.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(86).Value = CType(id_bbs_zt.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(86).Value = Global.System.DBNull.Value
            End If
            If (id_art.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(87).Value = CType(id_art.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(87).Value = Global.System.DBNull.Value
            End If
            If (id_email_kj.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(88).Value = CType(id_email_kj.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(88).Value = Global.System.DBNull.Value
            End If
            If (id_qq_kj.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(89).Value = CType(id_qq_kj.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(89).Value = Global.System.DBNull.Value
            End If
            If (id_msn_kj.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(90).Value = CType(id_msn_kj.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(90).Value = Global.System.DBNull.Value
            End If
            If (id_yh_kj.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(91).Value = CType(id_yh_kj.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(91).Value = Global.System.DBNull.Value
            End If
            If (id_sj_kj.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(92).Value = CType(id_sj_kj.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(92).Value = Global.System.DBNull.Value
            End If
            If (id_tel_kj.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(93).Value = CType(id_tel_kj.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(93).Value = Global.System.DBNull.Value
            End If
            If (id_zl_zt.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(94).Value = CType(id_zl_zt.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(94).Value = Global.System.DBNull.Value
            End If
            If (id_yb Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(95).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(95).Value = CType(id_yb,String)
            End If
            If (id_from_date.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(96).Value = CType(id_from_date.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(96).Value = Global.System.DBNull.Value
            End If
            If (id_end_date.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(97).Value = CType(id_end_date.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(97).Value = Global.System.DBNull.Value
            End If
            If (id_email_num.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(98).Value = CType(id_email_num.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(98).Value = Global.System.DBNull.Value
            End If
            If (id_zl_xt.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(99).Value = CType(id_zl_xt.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(99).Value = Global.System.DBNull.Value
            End If
            If (id_tj_xt.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(100).Value = CType(id_tj_xt.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(100).Value = Global.System.DBNull.Value
            End If
            If (id_tj_day.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(101).Value = CType(id_tj_day.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(101).Value = Global.System.DBNull.Value
            End If
            If (id_msg_zt.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(102).Value = CType(id_msg_zt.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(102).Value = Global.System.DBNull.Value
            End If
            If (id_live_date.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(103).Value = CType(id_live_date.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(103).Value = Global.System.DBNull.Value
            End If
            If (id_uu_talk.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(104).Value = CType(id_uu_talk.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(104).Value = Global.System.DBNull.Value
            End If
            If (id_uu_talk_zt.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(105).Value = CType(id_uu_talk_zt.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(105).Value = Global.System.DBNull.Value
            End If
            If (id_dl_company.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(106).Value = CType(id_dl_company.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(106).Value = Global.System.DBNull.Value
            End If
            If (id_dl_poeple.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(107).Value = CType(id_dl_poeple.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(107).Value = Global.System.DBNull.Value
            End If
            If (id_win.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(108).Value = CType(id_win.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(108).Value = Global.System.DBNull.Value
            End If
            If (id_out.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(109).Value = CType(id_out.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(109).Value = Global.System.DBNull.Value
            End If
            If (id_doc.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(110).Value = CType(id_doc.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(110).Value = Global.System.DBNull.Value
            End If
            If (id_bbs_date.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(111).Value = CType(id_bbs_date.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(111).Value = Global.System.DBNull.Value
            End If
            If (id_dl_tj.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(112).Value = CType(id_dl_tj.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(112).Value = Global.System.DBNull.Value
            End If
            If (id_dl_tj_num.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(113).Value = CType(id_dl_tj_num.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(113).Value = Global.System.DBNull.Value
            End If
            If (id_dl_date.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(114).Value = CType(id_dl_date.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(114).Value = Global.System.DBNull.Value
            End If
            If (id_dl_tj_date.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(115).Value = CType(id_dl_tj_date.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(115).Value = Global.System.DBNull.Value
            End If
            If (id_88999_tj_day.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(116).Value = CType(id_88999_tj_day.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(116).Value = Global.System.DBNull.Value
            End If
            If (id_88999_tj_num.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(117).Value = CType(id_88999_tj_num.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(117).Value = Global.System.DBNull.Value
            End If
            If (id_log_date.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(118).Value = CType(id_log_date.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(118).Value = Global.System.DBNull.Value
            End If
            If (id_rightid.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(119).Value = CType(id_rightid.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(119).Value = Global.System.DBNull.Value
            End If
            If (id_dl_user.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(120).Value = CType(id_dl_user.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(120).Value = Global.System.DBNull.Value
            End If
            If (id_dl_Class.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(121).Value = CType(id_dl_Class.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(121).Value = Global.System.DBNull.Value
            End If
            If (id_dl_begindate.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(122).Value = CType(id_dl_begindate.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(122).Value = Global.System.DBNull.Value
            End If
            If (id_dl_com_dj.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(123).Value = CType(id_dl_com_dj.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(123).Value = Global.System.DBNull.Value
            End If
            If (id_dl_search_tj.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(124).Value = CType(id_dl_search_tj.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(124).Value = Global.System.DBNull.Value
            End If
            If (id_dl_search_date.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(125).Value = CType(id_dl_search_date.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(125).Value = Global.System.DBNull.Value
            End If
            If (id_dl_search_day.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(126).Value = CType(id_dl_search_day.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(126).Value = Global.System.DBNull.Value
            End If
            If (id_dl_search_num.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(127).Value = CType(id_dl_search_num.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(127).Value = Global.System.DBNull.Value
            End If
            If (id_tongji_date.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(128).Value = CType(id_tongji_date.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(128).Value = Global.System.DBNull.Value
            End If
            If (id_email_newnum.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(129).Value = CType(id_email_newnum.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(129).Value = Global.System.DBNull.Value
            End If
            If (id_gift_newnum.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(130).Value = CType(id_gift_newnum.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(130).Value = Global.System.DBNull.Value
            End If
            If (id_dl_tj_company.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(131).Value = CType(id_dl_tj_company.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(131).Value = Global.System.DBNull.Value
            End If
            If (id_site_class.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(132).Value = CType(id_site_class.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(132).Value = Global.System.DBNull.Value
            End If
            If (id_vip_free.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(133).Value = CType(id_vip_free.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(133).Value = Global.System.DBNull.Value
            End If
            If (id_reg_class.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(134).Value = CType(id_reg_class.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(134).Value = Global.System.DBNull.Value
            End If
            If (id_log_site_date.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(135).Value = CType(id_log_site_date.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(135).Value = Global.System.DBNull.Value
            End If
            If (id_site_name Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(136).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(136).Value = CType(id_site_name,String)
            End If
            If (id_bz Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(137).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(137).Value = CType(id_bz,String)
            End If
            If (id_da_zt.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(138).Value = CType(id_da_zt.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(138).Value = Global.System.DBNull.Value
            End If
            If (id_da_date.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(139).Value = CType(id_da_date.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(139).Value = Global.System.DBNull.Value
            End If
            If (id_time_date.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(140).Value = CType(id_time_date.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(140).Value = Global.System.DBNull.Value
            End If
            If (id_time_zt.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(141).Value = CType(id_time_zt.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(141).Value = Global.System.DBNull.Value
            End If
            If (id_time_class.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(142).Value = CType(id_time_class.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(142).Value = Global.System.DBNull.Value
            End If
            If (id_zf_date.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(143).Value = CType(id_zf_date.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(143).Value = Global.System.DBNull.Value
            End If
            If (id_right_zt.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(144).Value = CType(id_right_zt.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(144).Value = Global.System.DBNull.Value
            End If
            If (id_DNA_city Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(145).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(145).Value = CType(id_DNA_city,String)
            End If
            If (id_DNA Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(146).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(146).Value = CType(id_DNA,String)
            End If
            If (id_bbs_tx.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(147).Value = CType(id_bbs_tx.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(147).Value = Global.System.DBNull.Value
            End If
            If (id_bbs_pic_num.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(148).Value = CType(id_bbs_pic_num.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(148).Value = Global.System.DBNull.Value
            End If
            If (id_view_zt.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(149).Value = CType(id_view_zt.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(149).Value = Global.System.DBNull.Value
            End If
            If (id_online_zt.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(150).Value = CType(id_online_zt.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(150).Value = Global.System.DBNull.Value
            End If
            If (id_look_zt.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(151).Value = CType(id_look_zt.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(151).Value = Global.System.DBNull.Value
            End If
            If (id_guanzhu_zt.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(152).Value = CType(id_guanzhu_zt.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(152).Value = Global.System.DBNull.Value
            End If
            If (id_contact_zt.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(153).Value = CType(id_contact_zt.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(153).Value = Global.System.DBNull.Value
            End If
            If (id_members_zt.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(154).Value = CType(id_members_zt.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(154).Value = Global.System.DBNull.Value
            End If
            If (id_order_date.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(155).Value = CType(id_order_date.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(155).Value = Global.System.DBNull.Value
            End If
            If (id_order_site_date.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(156).Value = CType(id_order_site_date.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(156).Value = Global.System.DBNull.Value
            End If
            If (id_order_login_date.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(157).Value = CType(id_order_login_date.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(157).Value = Global.System.DBNull.Value
            End If
            If (id_order_login.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(158).Value = CType(id_order_login.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(158).Value = Global.System.DBNull.Value
            End If
            If (id_ms_txt Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(159).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(159).Value = CType(id_ms_txt,String)
            End If
            If (id_sys_zt.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(160).Value = CType(id_sys_zt.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(160).Value = Global.System.DBNull.Value
            End If
            If (id_Channel.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(161).Value = CType(id_Channel.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(161).Value = Global.System.DBNull.Value
            End If
            If (id_print.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(162).Value = CType(id_print.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(162).Value = Global.System.DBNull.Value
            End If
            Dim previousConnectionState As Global.System.Data.ConnectionState = Me.Adapter.InsertCommand.Connection.State
            If ((Me.Adapter.InsertCommand.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                Me.Adapter.InsertCommand.Connection.Open
            End If
            Try 
                Dim returnValue As Integer = Me.Adapter.InsertCommand.ExecuteNonQuery
                Return returnValue
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    Me.Adapter.InsertCommand.Connection.Close
                End If
            End Try
        End Function
    End Class
    
End Namespace
