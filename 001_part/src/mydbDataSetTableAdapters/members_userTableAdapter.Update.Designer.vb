Namespace mydbDataSetTableAdapters
    
    Partial Public Class members_userTableAdapter
        Inherits Global.System.ComponentModel.Component
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Update, True),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overloads Overridable Function Update( _
                    ByVal id_num As Global.System.Nullable(Of Integer),  _
                    ByVal id_ads1 As String,  _
                    ByVal id_email As String,  _
                    ByVal id_psd As String,  _
                    ByVal id_nick As String,  _
                    ByVal Id_sex As String,  _
                    ByVal id_birth As String,  _
                    ByVal id_age As Global.System.Nullable(Of Integer),  _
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
                    ByVal id_txt_zt As Global.System.Nullable(Of Integer),  _
                    ByVal id_UU As Global.System.Nullable(Of Integer),  _
                    ByVal id_photo As String,  _
                    ByVal id_photo_zt As Global.System.Nullable(Of Integer),  _
                    ByVal id_photo_dj As Global.System.Nullable(Of Integer),  _
                    ByVal id_photo_psd As String,  _
                    ByVal id_photo_url As String,  _
                    ByVal id_photo_sh As Global.System.Nullable(Of Integer),  _
                    ByVal id_photo_date As Global.System.Nullable(Of Date),  _
                    ByVal id_mymap_zt As Global.System.Nullable(Of Integer),  _
                    ByVal id_video As Global.System.Nullable(Of Integer),  _
                    ByVal id_my_star As Global.System.Nullable(Of Integer),  _
                    ByVal id_meili As Global.System.Nullable(Of Integer),  _
                    ByVal id_login_date As Global.System.Nullable(Of Date),  _
                    ByVal id_date As Global.System.Nullable(Of Date),  _
                    ByVal id_login_num As Global.System.Nullable(Of Integer),  _
                    ByVal id_look_num As Global.System.Nullable(Of Integer),  _
                    ByVal id_class As Global.System.Nullable(Of Integer),  _
                    ByVal id_pass As Global.System.Nullable(Of Integer),  _
                    ByVal id_sh As Global.System.Nullable(Of Integer),  _
                    ByVal id_sh_times As Global.System.Nullable(Of Integer),  _
                    ByVal id_sh_date As Global.System.Nullable(Of Date),  _
                    ByVal id_tj As Global.System.Nullable(Of Integer),  _
                    ByVal id_tj_num As Global.System.Nullable(Of Integer),  _
                    ByVal id_tj_date As Global.System.Nullable(Of Date),  _
                    ByVal id_tj_index As Global.System.Nullable(Of Integer),  _
                    ByVal id_good_zt As Global.System.Nullable(Of Integer),  _
                    ByVal id_zy_zt As Global.System.Nullable(Of Integer),  _
                    ByVal id_zt As Global.System.Nullable(Of Integer),  _
                    ByVal id_code_zt As Global.System.Nullable(Of Integer),  _
                    ByVal id_paixu As Global.System.Nullable(Of Integer),  _
                    ByVal id_IP As String,  _
                    ByVal id_online As Global.System.Nullable(Of Integer),  _
                    ByVal id_txt_num As Global.System.Nullable(Of Integer),  _
                    ByVal id_ads As String,  _
                    ByVal id_eo As Global.System.Nullable(Of Integer),  _
                    ByVal id_car As String,  _
                    ByVal id_yahoo As String,  _
                    ByVal id_emailaa As String,  _
                    ByVal id_lx As String,  _
                    ByVal id_MSN As String,  _
                    ByVal id_uu_date As Global.System.Nullable(Of Date),  _
                    ByVal id_px_date As Global.System.Nullable(Of Date),  _
                    ByVal id_reason As String,  _
                    ByVal id_party_day As String,  _
                    ByVal id_party_time As String,  _
                    ByVal id_88999_tj As Global.System.Nullable(Of Integer),  _
                    ByVal id_88999_date As Global.System.Nullable(Of Date),  _
                    ByVal id_bbs_pic As Global.System.Nullable(Of Integer),  _
                    ByVal id_bbs_zt As Global.System.Nullable(Of Integer),  _
                    ByVal id_art As Global.System.Nullable(Of Integer),  _
                    ByVal id_email_kj As Global.System.Nullable(Of Integer),  _
                    ByVal id_qq_kj As Global.System.Nullable(Of Integer),  _
                    ByVal id_msn_kj As Global.System.Nullable(Of Integer),  _
                    ByVal id_yh_kj As Global.System.Nullable(Of Integer),  _
                    ByVal id_sj_kj As Global.System.Nullable(Of Integer),  _
                    ByVal id_tel_kj As Global.System.Nullable(Of Integer),  _
                    ByVal id_zl_zt As Global.System.Nullable(Of Integer),  _
                    ByVal id_yb As String,  _
                    ByVal id_from_date As Global.System.Nullable(Of Date),  _
                    ByVal id_end_date As Global.System.Nullable(Of Date),  _
                    ByVal id_email_num As Global.System.Nullable(Of Integer),  _
                    ByVal id_zl_xt As Global.System.Nullable(Of Integer),  _
                    ByVal id_tj_xt As Global.System.Nullable(Of Integer),  _
                    ByVal id_tj_day As Global.System.Nullable(Of Integer),  _
                    ByVal id_msg_zt As Global.System.Nullable(Of Integer),  _
                    ByVal id_live_date As Global.System.Nullable(Of Date),  _
                    ByVal id_uu_talk As Global.System.Nullable(Of Integer),  _
                    ByVal id_uu_talk_zt As Global.System.Nullable(Of Integer),  _
                    ByVal id_dl_company As Global.System.Nullable(Of Integer),  _
                    ByVal id_dl_poeple As Global.System.Nullable(Of Integer),  _
                    ByVal id_win As Global.System.Nullable(Of Integer),  _
                    ByVal id_out As Global.System.Nullable(Of Integer),  _
                    ByVal id_doc As Global.System.Nullable(Of Integer),  _
                    ByVal id_bbs_date As Global.System.Nullable(Of Date),  _
                    ByVal id_dl_tj As Global.System.Nullable(Of Integer),  _
                    ByVal id_dl_tj_num As Global.System.Nullable(Of Integer),  _
                    ByVal id_dl_date As Global.System.Nullable(Of Date),  _
                    ByVal id_dl_tj_date As Global.System.Nullable(Of Date),  _
                    ByVal id_88999_tj_day As Global.System.Nullable(Of Integer),  _
                    ByVal id_88999_tj_num As Global.System.Nullable(Of Integer),  _
                    ByVal id_log_date As Global.System.Nullable(Of Date),  _
                    ByVal id_rightid As Global.System.Nullable(Of Integer),  _
                    ByVal id_dl_user As Global.System.Nullable(Of Integer),  _
                    ByVal id_dl_Class As Global.System.Nullable(Of Integer),  _
                    ByVal id_dl_begindate As Global.System.Nullable(Of Date),  _
                    ByVal id_dl_com_dj As Global.System.Nullable(Of Integer),  _
                    ByVal id_dl_search_tj As Global.System.Nullable(Of Integer),  _
                    ByVal id_dl_search_date As Global.System.Nullable(Of Date),  _
                    ByVal id_dl_search_day As Global.System.Nullable(Of Integer),  _
                    ByVal id_dl_search_num As Global.System.Nullable(Of Integer),  _
                    ByVal id_tongji_date As Global.System.Nullable(Of Date),  _
                    ByVal id_email_newnum As Global.System.Nullable(Of Integer),  _
                    ByVal id_gift_newnum As Global.System.Nullable(Of Integer),  _
                    ByVal id_dl_tj_company As Global.System.Nullable(Of Integer),  _
                    ByVal id_site_class As Global.System.Nullable(Of Integer),  _
                    ByVal id_vip_free As Global.System.Nullable(Of Integer),  _
                    ByVal id_reg_class As Global.System.Nullable(Of Integer),  _
                    ByVal id_log_site_date As Global.System.Nullable(Of Date),  _
                    ByVal id_site_name As String,  _
                    ByVal id_bz As String,  _
                    ByVal id_da_zt As Global.System.Nullable(Of Integer),  _
                    ByVal id_da_date As Global.System.Nullable(Of Date),  _
                    ByVal id_time_date As Global.System.Nullable(Of Date),  _
                    ByVal id_time_zt As Global.System.Nullable(Of Integer),  _
                    ByVal id_time_class As Global.System.Nullable(Of Integer),  _
                    ByVal id_zf_date As Global.System.Nullable(Of Date),  _
                    ByVal id_right_zt As Global.System.Nullable(Of Integer),  _
                    ByVal id_DNA_city As String,  _
                    ByVal id_DNA As String,  _
                    ByVal id_bbs_tx As Global.System.Nullable(Of Integer),  _
                    ByVal id_bbs_pic_num As Global.System.Nullable(Of Integer),  _
                    ByVal id_view_zt As Global.System.Nullable(Of Integer),  _
                    ByVal id_online_zt As Global.System.Nullable(Of Integer),  _
                    ByVal id_look_zt As Global.System.Nullable(Of Integer),  _
                    ByVal id_guanzhu_zt As Global.System.Nullable(Of Integer),  _
                    ByVal id_contact_zt As Global.System.Nullable(Of Integer),  _
                    ByVal id_members_zt As Global.System.Nullable(Of Integer),  _
                    ByVal id_order_date As Global.System.Nullable(Of Date),  _
                    ByVal id_order_site_date As Global.System.Nullable(Of Date),  _
                    ByVal id_order_login_date As Global.System.Nullable(Of Date),  _
                    ByVal id_order_login As Global.System.Nullable(Of Date),  _
                    ByVal id_ms_txt As String,  _
                    ByVal id_sys_zt As Global.System.Nullable(Of Integer),  _
                    ByVal id_Channel As Global.System.Nullable(Of Integer),  _
                    ByVal id_print As Global.System.Nullable(Of Integer),  _
                    ByVal Original_id As Integer,  _
                    ByVal Original_id_num As Global.System.Nullable(Of Integer),  _
                    ByVal Original_id_age As Global.System.Nullable(Of Integer),  _
                    ByVal Original_id_txt_zt As Global.System.Nullable(Of Integer),  _
                    ByVal Original_id_UU As Global.System.Nullable(Of Integer),  _
                    ByVal Original_id_photo_zt As Global.System.Nullable(Of Integer),  _
                    ByVal Original_id_photo_dj As Global.System.Nullable(Of Integer),  _
                    ByVal Original_id_photo_sh As Global.System.Nullable(Of Integer),  _
                    ByVal Original_id_photo_date As Global.System.Nullable(Of Date),  _
                    ByVal Original_id_mymap_zt As Global.System.Nullable(Of Integer),  _
                    ByVal Original_id_video As Global.System.Nullable(Of Integer),  _
                    ByVal Original_id_my_star As Global.System.Nullable(Of Integer),  _
                    ByVal Original_id_meili As Global.System.Nullable(Of Integer),  _
                    ByVal Original_id_login_date As Global.System.Nullable(Of Date),  _
                    ByVal Original_id_date As Global.System.Nullable(Of Date),  _
                    ByVal Original_id_login_num As Global.System.Nullable(Of Integer),  _
                    ByVal Original_id_look_num As Global.System.Nullable(Of Integer),  _
                    ByVal Original_id_class As Global.System.Nullable(Of Integer),  _
                    ByVal Original_id_pass As Global.System.Nullable(Of Integer),  _
                    ByVal Original_id_sh As Global.System.Nullable(Of Integer),  _
                    ByVal Original_id_sh_times As Global.System.Nullable(Of Integer),  _
                    ByVal Original_id_sh_date As Global.System.Nullable(Of Date),  _
                    ByVal Original_id_tj As Global.System.Nullable(Of Integer),  _
                    ByVal Original_id_tj_num As Global.System.Nullable(Of Integer),  _
                    ByVal Original_id_tj_date As Global.System.Nullable(Of Date),  _
                    ByVal Original_id_tj_index As Global.System.Nullable(Of Integer),  _
                    ByVal Original_id_good_zt As Global.System.Nullable(Of Integer),  _
                    ByVal Original_id_zy_zt As Global.System.Nullable(Of Integer),  _
                    ByVal Original_id_zt As Global.System.Nullable(Of Integer),  _
                    ByVal Original_id_code_zt As Global.System.Nullable(Of Integer),  _
                    ByVal Original_id_paixu As Global.System.Nullable(Of Integer),  _
                    ByVal Original_id_online As Global.System.Nullable(Of Integer),  _
                    ByVal Original_id_txt_num As Global.System.Nullable(Of Integer),  _
                    ByVal Original_id_eo As Global.System.Nullable(Of Integer),  _
                    ByVal Original_id_uu_date As Global.System.Nullable(Of Date),  _
                    ByVal Original_id_px_date As Global.System.Nullable(Of Date),  _
                    ByVal Original_id_88999_tj As Global.System.Nullable(Of Integer),  _
                    ByVal Original_id_88999_date As Global.System.Nullable(Of Date),  _
                    ByVal Original_id_bbs_pic As Global.System.Nullable(Of Integer),  _
                    ByVal Original_id_bbs_zt As Global.System.Nullable(Of Integer),  _
                    ByVal Original_id_art As Global.System.Nullable(Of Integer),  _
                    ByVal Original_id_email_kj As Global.System.Nullable(Of Integer),  _
                    ByVal Original_id_qq_kj As Global.System.Nullable(Of Integer),  _
                    ByVal Original_id_msn_kj As Global.System.Nullable(Of Integer),  _
                    ByVal Original_id_yh_kj As Global.System.Nullable(Of Integer),  _
                    ByVal Original_id_sj_kj As Global.System.Nullable(Of Integer),  _
                    ByVal Original_id_tel_kj As Global.System.Nullable(Of Integer),  _
                    ByVal Original_id_zl_zt As Global.System.Nullable(Of Integer),  _
                    ByVal Original_id_from_date As Global.System.Nullable(Of Date),  _
                    ByVal Original_id_end_date As Global.System.Nullable(Of Date),  _
                    ByVal Original_id_email_num As Global.System.Nullable(Of Integer),  _
                    ByVal Original_id_zl_xt As Global.System.Nullable(Of Integer),  _
                    ByVal Original_id_tj_xt As Global.System.Nullable(Of Integer),  _
                    ByVal Original_id_tj_day As Global.System.Nullable(Of Integer),  _
                    ByVal Original_id_msg_zt As Global.System.Nullable(Of Integer),  _
                    ByVal Original_id_live_date As Global.System.Nullable(Of Date),  _
                    ByVal Original_id_uu_talk As Global.System.Nullable(Of Integer),  _
                    ByVal Original_id_uu_talk_zt As Global.System.Nullable(Of Integer),  _
                    ByVal Original_id_dl_company As Global.System.Nullable(Of Integer),  _
                    ByVal Original_id_dl_poeple As Global.System.Nullable(Of Integer),  _
                    ByVal Original_id_win As Global.System.Nullable(Of Integer),  _
                    ByVal Original_id_out As Global.System.Nullable(Of Integer),  _
                    ByVal Original_id_doc As Global.System.Nullable(Of Integer),  _
                    ByVal Original_id_bbs_date As Global.System.Nullable(Of Date),  _
                    ByVal Original_id_dl_tj As Global.System.Nullable(Of Integer),  _
                    ByVal Original_id_dl_tj_num As Global.System.Nullable(Of Integer),  _
                    ByVal Original_id_dl_date As Global.System.Nullable(Of Date),  _
                    ByVal Original_id_dl_tj_date As Global.System.Nullable(Of Date),  _
                    ByVal Original_id_88999_tj_day As Global.System.Nullable(Of Integer),  _
                    ByVal Original_id_88999_tj_num As Global.System.Nullable(Of Integer),  _
                    ByVal Original_id_log_date As Global.System.Nullable(Of Date),  _
                    ByVal Original_id_rightid As Global.System.Nullable(Of Integer),  _
                    ByVal Original_id_dl_user As Global.System.Nullable(Of Integer),  _
                    ByVal Original_id_dl_Class As Global.System.Nullable(Of Integer),  _
                    ByVal Original_id_dl_begindate As Global.System.Nullable(Of Date),  _
                    ByVal Original_id_dl_com_dj As Global.System.Nullable(Of Integer),  _
                    ByVal Original_id_dl_search_tj As Global.System.Nullable(Of Integer),  _
                    ByVal Original_id_dl_search_date As Global.System.Nullable(Of Date),  _
                    ByVal Original_id_dl_search_day As Global.System.Nullable(Of Integer),  _
                    ByVal Original_id_dl_search_num As Global.System.Nullable(Of Integer),  _
                    ByVal Original_id_tongji_date As Global.System.Nullable(Of Date),  _
                    ByVal Original_id_email_newnum As Global.System.Nullable(Of Integer),  _
                    ByVal Original_id_gift_newnum As Global.System.Nullable(Of Integer),  _
                    ByVal Original_id_dl_tj_company As Global.System.Nullable(Of Integer),  _
                    ByVal Original_id_site_class As Global.System.Nullable(Of Integer),  _
                    ByVal Original_id_vip_free As Global.System.Nullable(Of Integer),  _
                    ByVal Original_id_reg_class As Global.System.Nullable(Of Integer),  _
                    ByVal Original_id_log_site_date As Global.System.Nullable(Of Date),  _
                    ByVal Original_id_da_zt As Global.System.Nullable(Of Integer),  _
                    ByVal Original_id_da_date As Global.System.Nullable(Of Date),  _
                    ByVal Original_id_time_date As Global.System.Nullable(Of Date),  _
                    ByVal Original_id_time_zt As Global.System.Nullable(Of Integer),  _
                    ByVal Original_id_time_class As Global.System.Nullable(Of Integer),  _
                    ByVal Original_id_zf_date As Global.System.Nullable(Of Date),  _
                    ByVal Original_id_right_zt As Global.System.Nullable(Of Integer),  _
                    ByVal Original_id_bbs_tx As Global.System.Nullable(Of Integer),  _
                    ByVal Original_id_bbs_pic_num As Global.System.Nullable(Of Integer),  _
                    ByVal Original_id_view_zt As Global.System.Nullable(Of Integer),  _
                    ByVal Original_id_online_zt As Global.System.Nullable(Of Integer),  _
                    ByVal Original_id_look_zt As Global.System.Nullable(Of Integer),  _
                    ByVal Original_id_guanzhu_zt As Global.System.Nullable(Of Integer),  _
                    ByVal Original_id_contact_zt As Global.System.Nullable(Of Integer),  _
                    ByVal Original_id_members_zt As Global.System.Nullable(Of Integer),  _
                    ByVal Original_id_order_date As Global.System.Nullable(Of Date),  _
                    ByVal Original_id_order_site_date As Global.System.Nullable(Of Date),  _
                    ByVal Original_id_order_login_date As Global.System.Nullable(Of Date),  _
                    ByVal Original_id_order_login As Global.System.Nullable(Of Date),  _
                    ByVal Original_id_sys_zt As Global.System.Nullable(Of Integer),  _
                    ByVal Original_id_Channel As Global.System.Nullable(Of Integer),  _
                    ByVal Original_id_print As Global.System.Nullable(Of Integer)) As Integer
            If (id_num.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(0).Value = CType(id_num.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(0).Value = Global.System.DBNull.Value
            End If
            If (id_ads1 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(1).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(1).Value = CType(id_ads1,String)
            End If
            If (id_email Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(2).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(2).Value = CType(id_email,String)
            End If
            If (id_psd Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(3).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(3).Value = CType(id_psd,String)
            End If
            If (id_nick Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(4).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(4).Value = CType(id_nick,String)
            End If
            If (Id_sex Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(5).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(5).Value = CType(Id_sex,String)
            End If
            If (id_birth Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(6).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(6).Value = CType(id_birth,String)
            End If
            If (id_age.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(7).Value = CType(id_age.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(7).Value = Global.System.DBNull.Value
            End If
            If (id_star Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(8).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(8).Value = CType(id_star,String)
            End If
            If (id_anas Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(9).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(9).Value = CType(id_anas,String)
            End If
            If (id_high Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(10).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(10).Value = CType(id_high,String)
            End If
            If (id_mar Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(11).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(11).Value = CType(id_mar,String)
            End If
            If (id_mingzu Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(12).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(12).Value = CType(id_mingzu,String)
            End If
            If (id_edu Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(13).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(13).Value = CType(id_edu,String)
            End If
            If (id_work Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(14).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(14).Value = CType(id_work,String)
            End If
            If (id_money Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(15).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(15).Value = CType(id_money,String)
            End If
            If (id_city Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(16).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(16).Value = CType(id_city,String)
            End If
            If (id_city1 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(17).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(17).Value = CType(id_city1,String)
            End If
            If (id_city2 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(18).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(18).Value = CType(id_city2,String)
            End If
            If (id_ads2 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(19).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(19).Value = CType(id_ads2,String)
            End If
            If (id_mail_all Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(20).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(20).Value = CType(id_mail_all,String)
            End If
            If (id_body Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(21).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(21).Value = CType(id_body,String)
            End If
            If (id_face Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(22).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(22).Value = CType(id_face,String)
            End If
            If (id_xg Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(23).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(23).Value = CType(id_xg,String)
            End If
            If (id_weight Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(24).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(24).Value = CType(id_weight,String)
            End If
            If (id_truename Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(25).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(25).Value = CType(id_truename,String)
            End If
            If (id_card Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(26).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(26).Value = CType(id_card,String)
            End If
            If (id_child Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(27).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(27).Value = CType(id_child,String)
            End If
            If (id_family Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(28).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(28).Value = CType(id_family,String)
            End If
            If (id_house Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(29).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(29).Value = CType(id_house,String)
            End If
            If (id_company Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(30).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(30).Value = CType(id_company,String)
            End If
            If (id_school Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(31).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(31).Value = CType(id_school,String)
            End If
            If (id_tel Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(32).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(32).Value = CType(id_tel,String)
            End If
            If (id_sj Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(33).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(33).Value = CType(id_sj,String)
            End If
            If (id_qq Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(34).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(34).Value = CType(id_qq,String)
            End If
            If (id_whotj_num Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(35).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(35).Value = CType(id_whotj_num,String)
            End If
            If (id_txt Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(36).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(36).Value = CType(id_txt,String)
            End If
            If (id_txt_zt.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(37).Value = CType(id_txt_zt.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(37).Value = Global.System.DBNull.Value
            End If
            If (id_UU.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(38).Value = CType(id_UU.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(38).Value = Global.System.DBNull.Value
            End If
            If (id_photo Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(39).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(39).Value = CType(id_photo,String)
            End If
            If (id_photo_zt.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(40).Value = CType(id_photo_zt.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(40).Value = Global.System.DBNull.Value
            End If
            If (id_photo_dj.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(41).Value = CType(id_photo_dj.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(41).Value = Global.System.DBNull.Value
            End If
            If (id_photo_psd Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(42).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(42).Value = CType(id_photo_psd,String)
            End If
            If (id_photo_url Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(43).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(43).Value = CType(id_photo_url,String)
            End If
            If (id_photo_sh.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(44).Value = CType(id_photo_sh.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(44).Value = Global.System.DBNull.Value
            End If
            If (id_photo_date.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(45).Value = CType(id_photo_date.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(45).Value = Global.System.DBNull.Value
            End If
            If (id_mymap_zt.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(46).Value = CType(id_mymap_zt.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(46).Value = Global.System.DBNull.Value
            End If
            If (id_video.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(47).Value = CType(id_video.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(47).Value = Global.System.DBNull.Value
            End If
            If (id_my_star.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(48).Value = CType(id_my_star.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(48).Value = Global.System.DBNull.Value
            End If
            If (id_meili.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(49).Value = CType(id_meili.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(49).Value = Global.System.DBNull.Value
            End If
            If (id_login_date.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(50).Value = CType(id_login_date.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(50).Value = Global.System.DBNull.Value
            End If
            If (id_date.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(51).Value = CType(id_date.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(51).Value = Global.System.DBNull.Value
            End If
            If (id_login_num.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(52).Value = CType(id_login_num.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(52).Value = Global.System.DBNull.Value
            End If
            If (id_look_num.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(53).Value = CType(id_look_num.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(53).Value = Global.System.DBNull.Value
            End If
            If (id_class.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(54).Value = CType(id_class.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(54).Value = Global.System.DBNull.Value
            End If
            If (id_pass.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(55).Value = CType(id_pass.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(55).Value = Global.System.DBNull.Value
            End If
            If (id_sh.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(56).Value = CType(id_sh.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(56).Value = Global.System.DBNull.Value
            End If
            If (id_sh_times.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(57).Value = CType(id_sh_times.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(57).Value = Global.System.DBNull.Value
            End If
            If (id_sh_date.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(58).Value = CType(id_sh_date.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(58).Value = Global.System.DBNull.Value
            End If
            If (id_tj.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(59).Value = CType(id_tj.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(59).Value = Global.System.DBNull.Value
            End If
            If (id_tj_num.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(60).Value = CType(id_tj_num.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(60).Value = Global.System.DBNull.Value
            End If
            If (id_tj_date.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(61).Value = CType(id_tj_date.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(61).Value = Global.System.DBNull.Value
            End If
            If (id_tj_index.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(62).Value = CType(id_tj_index.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(62).Value = Global.System.DBNull.Value
            End If
            If (id_good_zt.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(63).Value = CType(id_good_zt.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(63).Value = Global.System.DBNull.Value
            End If
            If (id_zy_zt.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(64).Value = CType(id_zy_zt.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(64).Value = Global.System.DBNull.Value
            End If
            If (id_zt.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(65).Value = CType(id_zt.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(65).Value = Global.System.DBNull.Value
            End If
            If (id_code_zt.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(66).Value = CType(id_code_zt.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(66).Value = Global.System.DBNull.Value
            End If
            If (id_paixu.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(67).Value = CType(id_paixu.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(67).Value = Global.System.DBNull.Value
            End If
            If (id_IP Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(68).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(68).Value = CType(id_IP,String)
            End If
            If (id_online.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(69).Value = CType(id_online.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(69).Value = Global.System.DBNull.Value
            End If
            If (id_txt_num.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(70).Value = CType(id_txt_num.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(70).Value = Global.System.DBNull.Value
            End If
            If (id_ads Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(71).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(71).Value = CType(id_ads,String)
            End If
            If (id_eo.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(72).Value = CType(id_eo.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(72).Value = Global.System.DBNull.Value
            End If
            If (id_car Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(73).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(73).Value = CType(id_car,String)
            End If
            If (id_yahoo Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(74).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(74).Value = CType(id_yahoo,String)
            End If
            If (id_emailaa Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(75).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(75).Value = CType(id_emailaa,String)
            End If
            If (id_lx Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(76).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(76).Value = CType(id_lx,String)
            End If
            If (id_MSN Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(77).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(77).Value = CType(id_MSN,String)
            End If
            If (id_uu_date.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(78).Value = CType(id_uu_date.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(78).Value = Global.System.DBNull.Value
            End If
            If (id_px_date.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(79).Value = CType(id_px_date.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(79).Value = Global.System.DBNull.Value
            End If
            If (id_reason Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(80).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(80).Value = CType(id_reason,String)
            End If
            If (id_party_day Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(81).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(81).Value = CType(id_party_day,String)
            End If
            If (id_party_time Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(82).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(82).Value = CType(id_party_time,String)
            End If
            If (id_88999_tj.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(83).Value = CType(id_88999_tj.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(83).Value = Global.System.DBNull.Value
            End If
            If (id_88999_date.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(84).Value = CType(id_88999_date.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(84).Value = Global.System.DBNull.Value
            End If
            If (id_bbs_pic.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(85).Value = CType(id_bbs_pic.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(85).Value = Global.System.DBNull.Value
            End If
            If (id_bbs_zt.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(86).Value = CType(id_bbs_zt.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(86).Value = Global.System.DBNull.Value
            End If
            If (id_art.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(87).Value = CType(id_art.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(87).Value = Global.System.DBNull.Value
            End If
            If (id_email_kj.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(88).Value = CType(id_email_kj.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(88).Value = Global.System.DBNull.Value
            End If
            If (id_qq_kj.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(89).Value = CType(id_qq_kj.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(89).Value = Global.System.DBNull.Value
            End If
            If (id_msn_kj.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(90).Value = CType(id_msn_kj.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(90).Value = Global.System.DBNull.Value
            End If
            If (id_yh_kj.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(91).Value = CType(id_yh_kj.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(91).Value = Global.System.DBNull.Value
            End If
            If (id_sj_kj.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(92).Value = CType(id_sj_kj.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(92).Value = Global.System.DBNull.Value
            End If
            If (id_tel_kj.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(93).Value = CType(id_tel_kj.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(93).Value = Global.System.DBNull.Value
            End If
            If (id_zl_zt.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(94).Value = CType(id_zl_zt.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(94).Value = Global.System.DBNull.Value
            End If
            If (id_yb Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(95).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(95).Value = CType(id_yb,String)
            End If
            If (id_from_date.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(96).Value = CType(id_from_date.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(96).Value = Global.System.DBNull.Value
            End If
            If (id_end_date.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(97).Value = CType(id_end_date.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(97).Value = Global.System.DBNull.Value
            End If
            If (id_email_num.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(98).Value = CType(id_email_num.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(98).Value = Global.System.DBNull.Value
            End If
            If (id_zl_xt.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(99).Value = CType(id_zl_xt.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(99).Value = Global.System.DBNull.Value
            End If
            If (id_tj_xt.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(100).Value = CType(id_tj_xt.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(100).Value = Global.System.DBNull.Value
            End If
            If (id_tj_day.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(101).Value = CType(id_tj_day.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(101).Value = Global.System.DBNull.Value
            End If
            If (id_msg_zt.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(102).Value = CType(id_msg_zt.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(102).Value = Global.System.DBNull.Value
            End If
            If (id_live_date.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(103).Value = CType(id_live_date.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(103).Value = Global.System.DBNull.Value
            End If
            If (id_uu_talk.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(104).Value = CType(id_uu_talk.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(104).Value = Global.System.DBNull.Value
            End If
            If (id_uu_talk_zt.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(105).Value = CType(id_uu_talk_zt.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(105).Value = Global.System.DBNull.Value
            End If
            If (id_dl_company.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(106).Value = CType(id_dl_company.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(106).Value = Global.System.DBNull.Value
            End If
            If (id_dl_poeple.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(107).Value = CType(id_dl_poeple.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(107).Value = Global.System.DBNull.Value
            End If
            If (id_win.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(108).Value = CType(id_win.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(108).Value = Global.System.DBNull.Value
            End If
            If (id_out.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(109).Value = CType(id_out.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(109).Value = Global.System.DBNull.Value
            End If
            If (id_doc.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(110).Value = CType(id_doc.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(110).Value = Global.System.DBNull.Value
            End If
            If (id_bbs_date.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(111).Value = CType(id_bbs_date.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(111).Value = Global.System.DBNull.Value
            End If
            If (id_dl_tj.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(112).Value = CType(id_dl_tj.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(112).Value = Global.System.DBNull.Value
            End If
            If (id_dl_tj_num.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(113).Value = CType(id_dl_tj_num.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(113).Value = Global.System.DBNull.Value
            End If
            If (id_dl_date.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(114).Value = CType(id_dl_date.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(114).Value = Global.System.DBNull.Value
            End If
            If (id_dl_tj_date.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(115).Value = CType(id_dl_tj_date.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(115).Value = Global.System.DBNull.Value
            End If
            If (id_88999_tj_day.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(116).Value = CType(id_88999_tj_day.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(116).Value = Global.System.DBNull.Value
            End If
            If (id_88999_tj_num.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(117).Value = CType(id_88999_tj_num.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(117).Value = Global.System.DBNull.Value
            End If
            If (id_log_date.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(118).Value = CType(id_log_date.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(118).Value = Global.System.DBNull.Value
            End If
            If (id_rightid.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(119).Value = CType(id_rightid.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(119).Value = Global.System.DBNull.Value
            End If
            If (id_dl_user.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(120).Value = CType(id_dl_user.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(120).Value = Global.System.DBNull.Value
            End If
            If (id_dl_Class.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(121).Value = CType(id_dl_Class.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(121).Value = Global.System.DBNull.Value
            End If
            If (id_dl_begindate.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(122).Value = CType(id_dl_begindate.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(122).Value = Global.System.DBNull.Value
            End If
            If (id_dl_com_dj.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(123).Value = CType(id_dl_com_dj.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(123).Value = Global.System.DBNull.Value
            End If
            If (id_dl_search_tj.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(124).Value = CType(id_dl_search_tj.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(124).Value = Global.System.DBNull.Value
            End If
            If (id_dl_search_date.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(125).Value = CType(id_dl_search_date.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(125).Value = Global.System.DBNull.Value
            End If
            If (id_dl_search_day.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(126).Value = CType(id_dl_search_day.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(126).Value = Global.System.DBNull.Value
            End If
            If (id_dl_search_num.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(127).Value = CType(id_dl_search_num.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(127).Value = Global.System.DBNull.Value
            End If
            If (id_tongji_date.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(128).Value = CType(id_tongji_date.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(128).Value = Global.System.DBNull.Value
            End If
            If (id_email_newnum.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(129).Value = CType(id_email_newnum.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(129).Value = Global.System.DBNull.Value
            End If
            If (id_gift_newnum.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(130).Value = CType(id_gift_newnum.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(130).Value = Global.System.DBNull.Value
            End If
            If (id_dl_tj_company.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(131).Value = CType(id_dl_tj_company.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(131).Value = Global.System.DBNull.Value
            End If
            If (id_site_class.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(132).Value = CType(id_site_class.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(132).Value = Global.System.DBNull.Value
            End If
            If (id_vip_free.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(133).Value = CType(id_vip_free.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(133).Value = Global.System.DBNull.Value
            End If
            If (id_reg_class.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(134).Value = CType(id_reg_class.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(134).Value = Global.System.DBNull.Value
            End If
            If (id_log_site_date.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(135).Value = CType(id_log_site_date.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(135).Value = Global.System.DBNull.Value
            End If
            If (id_site_name Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(136).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(136).Value = CType(id_site_name,String)
            End If
            If (id_bz Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(137).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(137).Value = CType(id_bz,String)
            End If
            If (id_da_zt.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(138).Value = CType(id_da_zt.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(138).Value = Global.System.DBNull.Value
            End If
            If (id_da_date.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(139).Value = CType(id_da_date.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(139).Value = Global.System.DBNull.Value
            End If
            If (id_time_date.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(140).Value = CType(id_time_date.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(140).Value = Global.System.DBNull.Value
            End If
            If (id_time_zt.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(141).Value = CType(id_time_zt.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(141).Value = Global.System.DBNull.Value
            End If
            If (id_time_class.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(142).Value = CType(id_time_class.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(142).Value = Global.System.DBNull.Value
            End If
            If (id_zf_date.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(143).Value = CType(id_zf_date.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(143).Value = Global.System.DBNull.Value
            End If
            If (id_right_zt.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(144).Value = CType(id_right_zt.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(144).Value = Global.System.DBNull.Value
            End If
            If (id_DNA_city Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(145).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(145).Value = CType(id_DNA_city,String)
            End If
            If (id_DNA Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(146).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(146).Value = CType(id_DNA,String)
            End If
            If (id_bbs_tx.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(147).Value = CType(id_bbs_tx.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(147).Value = Global.System.DBNull.Value
            End If
            If (id_bbs_pic_num.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(148).Value = CType(id_bbs_pic_num.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(148).Value = Global.System.DBNull.Value
            End If
            If (id_view_zt.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(149).Value = CType(id_view_zt.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(149).Value = Global.System.DBNull.Value
            End If
            If (id_online_zt.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(150).Value = CType(id_online_zt.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(150).Value = Global.System.DBNull.Value
            End If
            If (id_look_zt.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(151).Value = CType(id_look_zt.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(151).Value = Global.System.DBNull.Value
            End If
            If (id_guanzhu_zt.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(152).Value = CType(id_guanzhu_zt.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(152).Value = Global.System.DBNull.Value
            End If
            If (id_contact_zt.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(153).Value = CType(id_contact_zt.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(153).Value = Global.System.DBNull.Value
            End If
            If (id_members_zt.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(154).Value = CType(id_members_zt.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(154).Value = Global.System.DBNull.Value
            End If
            If (id_order_date.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(155).Value = CType(id_order_date.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(155).Value = Global.System.DBNull.Value
            End If
            If (id_order_site_date.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(156).Value = CType(id_order_site_date.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(156).Value = Global.System.DBNull.Value
            End If
            If (id_order_login_date.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(157).Value = CType(id_order_login_date.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(157).Value = Global.System.DBNull.Value
            End If
            If (id_order_login.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(158).Value = CType(id_order_login.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(158).Value = Global.System.DBNull.Value
            End If
            If (id_ms_txt Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(159).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(159).Value = CType(id_ms_txt,String)
            End If
            If (id_sys_zt.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(160).Value = CType(id_sys_zt.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(160).Value = Global.System.DBNull.Value
            End If
            If (id_Channel.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(161).Value = CType(id_Channel.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(161).Value = Global.System.DBNull.Value
            End If
            If (id_print.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(162).Value = CType(id_print.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(162).Value = Global.System.DBNull.Value
            End If
            Me.Adapter.UpdateCommand.Parameters(163).Value = CType(Original_id,Integer)
            If (Original_id_num.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(164).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(165).Value = CType(Original_id_num.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(164).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(165).Value = Global.System.DBNull.Value
            End If
            If (Original_id_age.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(166).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(167).Value = CType(Original_id_age.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(166).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(167).Value = Global.System.DBNull.Value
            End If
            If (Original_id_txt_zt.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(168).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(169).Value = CType(Original_id_txt_zt.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(168).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(169).Value = Global.System.DBNull.Value
            End If
            If (Original_id_UU.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(170).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(171).Value = CType(Original_id_UU.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(170).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(171).Value = Global.System.DBNull.Value
            End If
            If (Original_id_photo_zt.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(172).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(173).Value = CType(Original_id_photo_zt.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(172).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(173).Value = Global.System.DBNull.Value
            End If
            If (Original_id_photo_dj.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(174).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(175).Value = CType(Original_id_photo_dj.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(174).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(175).Value = Global.System.DBNull.Value
            End If
            If (Original_id_photo_sh.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(176).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(177).Value = CType(Original_id_photo_sh.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(176).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(177).Value = Global.System.DBNull.Value
            End If
            If (Original_id_photo_date.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(178).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(179).Value = CType(Original_id_photo_date.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(178).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(179).Value = Global.System.DBNull.Value
            End If
            If (Original_id_mymap_zt.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(180).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(181).Value = CType(Original_id_mymap_zt.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(180).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(181).Value = Global.System.DBNull.Value
            End If
            If (Original_id_video.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(182).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(183).Value = CType(Original_id_video.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(182).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(183).Value = Global.System.DBNull.Value
            End If
            If (Original_id_my_star.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(184).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(185).Value = CType(Original_id_my_star.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(184).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(185).Value = Global.System.DBNull.Value
            End If
            If (Original_id_meili.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(186).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(187).Value = CType(Original_id_meili.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(186).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(187).Value = Global.System.DBNull.Value
            End If
            If (Original_id_login_date.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(188).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(189).Value = CType(Original_id_login_date.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(188).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(189).Value = Global.System.DBNull.Value
            End If
            If (Original_id_date.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(190).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(191).Value = CType(Original_id_date.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(190).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(191).Value = Global.System.DBNull.Value
            End If
            If (Original_id_login_num.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(192).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(193).Value = CType(Original_id_login_num.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(192).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(193).Value = Global.System.DBNull.Value
            End If
            If (Original_id_look_num.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(194).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(195).Value = CType(Original_id_look_num.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(194).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(195).Value = Global.System.DBNull.Value
            End If
            If (Original_id_class.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(196).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(197).Value = CType(Original_id_class.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(196).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(197).Value = Global.System.DBNull.Value
            End If
            If (Original_id_pass.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(198).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(199).Value = CType(Original_id_pass.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(198).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(199).Value = Global.System.DBNull.Value
            End If
            If (Original_id_sh.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(200).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(201).Value = CType(Original_id_sh.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(200).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(201).Value = Global.System.DBNull.Value
            End If
            If (Original_id_sh_times.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(202).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(203).Value = CType(Original_id_sh_times.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(202).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(203).Value = Global.System.DBNull.Value
            End If
            If (Original_id_sh_date.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(204).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(205).Value = CType(Original_id_sh_date.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(204).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(205).Value = Global.System.DBNull.Value
            End If
            If (Original_id_tj.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(206).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(207).Value = CType(Original_id_tj.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(206).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(207).Value = Global.System.DBNull.Value
            End If
            If (Original_id_tj_num.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(208).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(209).Value = CType(Original_id_tj_num.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(208).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(209).Value = Global.System.DBNull.Value
            End If
            If (Original_id_tj_date.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(210).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(211).Value = CType(Original_id_tj_date.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(210).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(211).Value = Global.System.DBNull.Value
            End If
            If (Original_id_tj_index.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(212).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(213).Value = CType(Original_id_tj_index.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(212).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(213).Value = Global.System.DBNull.Value
            End If
            If (Original_id_good_zt.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(214).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(215).Value = CType(Original_id_good_zt.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(214).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(215).Value = Global.System.DBNull.Value
            End If
            If (Original_id_zy_zt.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(216).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(217).Value = CType(Original_id_zy_zt.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(216).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(217).Value = Global.System.DBNull.Value
            End If
            If (Original_id_zt.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(218).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(219).Value = CType(Original_id_zt.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(218).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(219).Value = Global.System.DBNull.Value
            End If
            If (Original_id_code_zt.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(220).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(221).Value = CType(Original_id_code_zt.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(220).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(221).Value = Global.System.DBNull.Value
            End If
            If (Original_id_paixu.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(222).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(223).Value = CType(Original_id_paixu.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(222).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(223).Value = Global.System.DBNull.Value
            End If
            If (Original_id_online.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(224).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(225).Value = CType(Original_id_online.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(224).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(225).Value = Global.System.DBNull.Value
            End If
            If (Original_id_txt_num.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(226).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(227).Value = CType(Original_id_txt_num.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(226).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(227).Value = Global.System.DBNull.Value
            End If
            If (Original_id_eo.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(228).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(229).Value = CType(Original_id_eo.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(228).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(229).Value = Global.System.DBNull.Value
            End If
            If (Original_id_uu_date.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(230).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(231).Value = CType(Original_id_uu_date.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(230).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(231).Value = Global.System.DBNull.Value
            End If
            If (Original_id_px_date.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(232).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(233).Value = CType(Original_id_px_date.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(232).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(233).Value = Global.System.DBNull.Value
            End If
            If (Original_id_88999_tj.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(234).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(235).Value = CType(Original_id_88999_tj.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(234).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(235).Value = Global.System.DBNull.Value
            End If
            If (Original_id_88999_date.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(236).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(237).Value = CType(Original_id_88999_date.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(236).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(237).Value = Global.System.DBNull.Value
            End If
            If (Original_id_bbs_pic.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(238).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(239).Value = CType(Original_id_bbs_pic.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(238).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(239).Value = Global.System.DBNull.Value
            End If
            If (Original_id_bbs_zt.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(240).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(241).Value = CType(Original_id_bbs_zt.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(240).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(241).Value = Global.System.DBNull.Value
            End If
            If (Original_id_art.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(242).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(243).Value = CType(Original_id_art.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(242).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(243).Value = Global.System.DBNull.Value
            End If
            If (Original_id_email_kj.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(244).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(245).Value = CType(Original_id_email_kj.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(244).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(245).Value = Global.System.DBNull.Value
            End If
            If (Original_id_qq_kj.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(246).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(247).Value = CType(Original_id_qq_kj.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(246).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(247).Value = Global.System.DBNull.Value
            End If
            If (Original_id_msn_kj.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(248).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(249).Value = CType(Original_id_msn_kj.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(248).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(249).Value = Global.System.DBNull.Value
            End If
            If (Original_id_yh_kj.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(250).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(251).Value = CType(Original_id_yh_kj.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(250).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(251).Value = Global.System.DBNull.Value
            End If
            If (Original_id_sj_kj.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(252).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(253).Value = CType(Original_id_sj_kj.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(252).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(253).Value = Global.System.DBNull.Value
            End If
            If (Original_id_tel_kj.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(254).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(255).Value = CType(Original_id_tel_kj.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(254).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(255).Value = Global.System.DBNull.Value
            End If
            If (Original_id_zl_zt.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(256).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(257).Value = CType(Original_id_zl_zt.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(256).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(257).Value = Global.System.DBNull.Value
            End If
            If (Original_id_from_date.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(258).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(259).Value = CType(Original_id_from_date.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(258).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(259).Value = Global.System.DBNull.Value
            End If
            If (Original_id_end_date.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(260).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(261).Value = CType(Original_id_end_date.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(260).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(261).Value = Global.System.DBNull.Value
            End If
            If (Original_id_email_num.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(262).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(263).Value = CType(Original_id_email_num.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(262).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(263).Value = Global.System.DBNull.Value
            End If
            If (Original_id_zl_xt.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(264).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(265).Value = CType(Original_id_zl_xt.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(264).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(265).Value = Global.System.DBNull.Value
            End If
            If (Original_id_tj_xt.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(266).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(267).Value = CType(Original_id_tj_xt.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(266).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(267).Value = Global.System.DBNull.Value
            End If
            If (Original_id_tj_day.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(268).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(269).Value = CType(Original_id_tj_day.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(268).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(269).Value = Global.System.DBNull.Value
            End If
            If (Original_id_msg_zt.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(270).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(271).Value = CType(Original_id_msg_zt.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(270).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(271).Value = Global.System.DBNull.Value
            End If
            If (Original_id_live_date.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(272).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(273).Value = CType(Original_id_live_date.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(272).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(273).Value = Global.System.DBNull.Value
            End If
            If (Original_id_uu_talk.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(274).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(275).Value = CType(Original_id_uu_talk.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(274).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(275).Value = Global.System.DBNull.Value
            End If
            If (Original_id_uu_talk_zt.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(276).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(277).Value = CType(Original_id_uu_talk_zt.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(276).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(277).Value = Global.System.DBNull.Value
            End If
            If (Original_id_dl_company.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(278).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(279).Value = CType(Original_id_dl_company.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(278).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(279).Value = Global.System.DBNull.Value
            End If
            If (Original_id_dl_poeple.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(280).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(281).Value = CType(Original_id_dl_poeple.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(280).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(281).Value = Global.System.DBNull.Value
            End If
            If (Original_id_win.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(282).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(283).Value = CType(Original_id_win.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(282).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(283).Value = Global.System.DBNull.Value
            End If
            If (Original_id_out.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(284).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(285).Value = CType(Original_id_out.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(284).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(285).Value = Global.System.DBNull.Value
            End If
            If (Original_id_doc.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(286).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(287).Value = CType(Original_id_doc.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(286).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(287).Value = Global.System.DBNull.Value
            End If
            If (Original_id_bbs_date.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(288).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(289).Value = CType(Original_id_bbs_date.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(288).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(289).Value = Global.System.DBNull.Value
            End If
            If (Original_id_dl_tj.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(290).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(291).Value = CType(Original_id_dl_tj.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(290).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(291).Value = Global.System.DBNull.Value
            End If
            If (Original_id_dl_tj_num.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(292).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(293).Value = CType(Original_id_dl_tj_num.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(292).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(293).Value = Global.System.DBNull.Value
            End If
            If (Original_id_dl_date.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(294).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(295).Value = CType(Original_id_dl_date.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(294).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(295).Value = Global.System.DBNull.Value
            End If
            If (Original_id_dl_tj_date.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(296).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(297).Value = CType(Original_id_dl_tj_date.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(296).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(297).Value = Global.System.DBNull.Value
            End If
            If (Original_id_88999_tj_day.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(298).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(299).Value = CType(Original_id_88999_tj_day.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(298).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(299).Value = Global.System.DBNull.Value
            End If
            If (Original_id_88999_tj_num.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(300).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(301).Value = CType(Original_id_88999_tj_num.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(300).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(301).Value = Global.System.DBNull.Value
            End If
            If (Original_id_log_date.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(302).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(303).Value = CType(Original_id_log_date.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(302).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(303).Value = Global.System.DBNull.Value
            End If
            If (Original_id_rightid.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(304).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(305).Value = CType(Original_id_rightid.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(304).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(305).Value = Global.System.DBNull.Value
            End If
            If (Original_id_dl_user.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(306).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(307).Value = CType(Original_id_dl_user.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(306).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(307).Value = Global.System.DBNull.Value
            End If
            If (Original_id_dl_Class.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(308).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(309).Value = CType(Original_id_dl_Class.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(308).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(309).Value = Global.System.DBNull.Value
            End If
            If (Original_id_dl_begindate.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(310).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(311).Value = CType(Original_id_dl_begindate.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(310).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(311).Value = Global.System.DBNull.Value
            End If
            If (Original_id_dl_com_dj.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(312).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(313).Value = CType(Original_id_dl_com_dj.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(312).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(313).Value = Global.System.DBNull.Value
            End If
            If (Original_id_dl_search_tj.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(314).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(315).Value = CType(Original_id_dl_search_tj.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(314).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(315).Value = Global.System.DBNull.Value
            End If
            If (Original_id_dl_search_date.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(316).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(317).Value = CType(Original_id_dl_search_date.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(316).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(317).Value = Global.System.DBNull.Value
            End If
            If (Original_id_dl_search_day.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(318).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(319).Value = CType(Original_id_dl_search_day.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(318).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(319).Value = Global.System.DBNull.Value
            End If
            If (Original_id_dl_search_num.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(320).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(321).Value = CType(Original_id_dl_search_num.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(320).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(321).Value = Global.System.DBNull.Value
            End If
            If (Original_id_tongji_date.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(322).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(323).Value = CType(Original_id_tongji_date.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(322).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(323).Value = Global.System.DBNull.Value
            End If
            If (Original_id_email_newnum.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(324).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(325).Value = CType(Original_id_email_newnum.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(324).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(325).Value = Global.System.DBNull.Value
            End If
            If (Original_id_gift_newnum.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(326).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(327).Value = CType(Original_id_gift_newnum.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(326).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(327).Value = Global.System.DBNull.Value
            End If
            If (Original_id_dl_tj_company.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(328).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(329).Value = CType(Original_id_dl_tj_company.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(328).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(329).Value = Global.System.DBNull.Value
            End If
            If (Original_id_site_class.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(330).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(331).Value = CType(Original_id_site_class.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(330).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(331).Value = Global.System.DBNull.Value
            End If
            If (Original_id_vip_free.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(332).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(333).Value = CType(Original_id_vip_free.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(332).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(333).Value = Global.System.DBNull.Value
            End If
            If (Original_id_reg_class.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(334).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(335).Value = CType(Original_id_reg_class.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(334).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(335).Value = Global.System.DBNull.Value
            End If
            If (Original_id_log_site_date.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(336).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(337).Value = CType(Original_id_log_site_date.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(336).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(337).Value = Global.System.DBNull.Value
            End If
            If (Original_id_da_zt.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(338).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(339).Value = CType(Original_id_da_zt.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(338).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(339).Value = Global.System.DBNull.Value
            End If
            If (Original_id_da_date.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(340).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(341).Value = CType(Original_id_da_date.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(340).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(341).Value = Global.System.DBNull.Value
            End If
            If (Original_id_time_date.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(342).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(343).Value = CType(Original_id_time_date.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(342).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(343).Value = Global.System.DBNull.Value
            End If
            If (Original_id_time_zt.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(344).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(345).Value = CType(Original_id_time_zt.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(344).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(345).Value = Global.System.DBNull.Value
            End If
            If (Original_id_time_class.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(346).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(347).Value = CType(Original_id_time_class.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(346).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(347).Value = Global.System.DBNull.Value
            End If
            If (Original_id_zf_date.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(348).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(349).Value = CType(Original_id_zf_date.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(348).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(349).Value = Global.System.DBNull.Value
            End If
            If (Original_id_right_zt.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(350).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(351).Value = CType(Original_id_right_zt.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(350).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(351).Value = Global.System.DBNull.Value
            End If
            If (Original_id_bbs_tx.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(352).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(353).Value = CType(Original_id_bbs_tx.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(352).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(353).Value = Global.System.DBNull.Value
            End If
            If (Original_id_bbs_pic_num.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(354).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(355).Value = CType(Original_id_bbs_pic_num.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(354).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(355).Value = Global.System.DBNull.Value
            End If
            If (Original_id_view_zt.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(356).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(357).Value = CType(Original_id_view_zt.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(356).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(357).Value = Global.System.DBNull.Value
            End If
            If (Original_id_online_zt.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(358).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(359).Value = CType(Original_id_online_zt.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(358).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(359).Value = Global.System.DBNull.Value
            End If
            If (Original_id_look_zt.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(360).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(361).Value = CType(Original_id_look_zt.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(360).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(361).Value = Global.System.DBNull.Value
            End If
            If (Original_id_guanzhu_zt.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(362).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(363).Value = CType(Original_id_guanzhu_zt.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(362).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(363).Value = Global.System.DBNull.Value
            End If
            If (Original_id_contact_zt.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(364).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(365).Value = CType(Original_id_contact_zt.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(364).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(365).Value = Global.System.DBNull.Value
            End If
            If (Original_id_members_zt.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(366).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(367).Value = CType(Original_id_members_zt.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(366).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(367).Value = Global.System.DBNull.Value
            End If
            If (Original_id_order_date.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(368).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(369).Value = CType(Original_id_order_date.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(368).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(369).Value = Global.System.DBNull.Value
            End If
            If (Original_id_order_site_date.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(370).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(371).Value = CType(Original_id_order_site_date.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(370).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(371).Value = Global.System.DBNull.Value
            End If
            If (Original_id_order_login_date.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(372).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(373).Value = CType(Original_id_order_login_date.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(372).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(373).Value = Global.System.DBNull.Value
            End If
            If (Original_id_order_login.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(374).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(375).Value = CType(Original_id_order_login.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(374).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(375).Value = Global.System.DBNull.Value
            End If
            If (Original_id_sys_zt.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(376).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(377).Value = CType(Original_id_sys_zt.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(376).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(377).Value = Global.System.DBNull.Value
            End If
            If (Original_id_Channel.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(378).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(379).Value = CType(Original_id_Channel.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(378).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(379).Value = Global.System.DBNull.Value
            End If
            If (Original_id_print.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(380).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(381).Value = CType(Original_id_print.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(380).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(381).Value = Global.System.DBNull.Value
            End If
            Dim previousConnectionState As Global.System.Data.ConnectionState = Me.Adapter.UpdateCommand.Connection.State
            If ((Me.Adapter.UpdateCommand.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                Me.Adapter.UpdateCommand.Connection.Open
            End If
            Try 
                Dim returnValue As Integer = Me.Adapter.UpdateCommand.ExecuteNonQuery
                Return returnValue
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    Me.Adapter.UpdateCommand.Connection.Close
                End If
            End Try
        End Function
    End Class
    
End Namespace
