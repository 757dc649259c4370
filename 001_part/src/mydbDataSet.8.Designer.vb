Partial Public Class mydbDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class members_userRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property id_dl_search_num() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablemembers_user.id_dl_search_numColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表""members_user""中列""id_dl_search_num""的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tablemembers_user.id_dl_search_numColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property id_tongji_date() As Date
            Get
                Try 
                    Return CType(Me(Me.tablemembers_user.id_tongji_dateColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表""members_user""中列""id_tongji_date""的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tablemembers_user.id_tongji_dateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property id_email_newnum() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablemembers_user.id_email_newnumColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表""members_user""中列""id_email_newnum""的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tablemembers_user.id_email_newnumColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property id_gift_newnum() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablemembers_user.id_gift_newnumColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表""members_user""中列""id_gift_newnum""的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tablemembers_user.id_gift_newnumColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property id_dl_tj_company() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablemembers_user.id_dl_tj_companyColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表""members_user""中列""id_dl_tj_company""的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tablemembers_user.id_dl_tj_companyColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property id_site_class() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablemembers_user.id_site_classColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表""members_user""中列""id_site_class""的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tablemembers_user.id_site_classColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property id_vip_free() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablemembers_user.id_vip_freeColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表""members_user""中列""id_vip_free""的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tablemembers_user.id_vip_freeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property id_reg_class() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablemembers_user.id_reg_classColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表""members_user""中列""id_reg_class""的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tablemembers_user.id_reg_classColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property id_log_site_date() As Date
            Get
                Try 
                    Return CType(Me(Me.tablemembers_user.id_log_site_dateColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表""members_user""中列""id_log_site_date""的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tablemembers_user.id_log_site_dateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property id_site_name() As String
            Get
                Try 
                    Return CType(Me(Me.tablemembers_user.id_site_nameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表""members_user""中列""id_site_name""的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tablemembers_user.id_site_nameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property id_bz() As String
            Get
                Try 
                    Return CType(Me(Me.tablemembers_user.id_bzColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表""members_user""中列""id_bz""的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tablemembers_user.id_bzColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property id_da_zt() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablemembers_user.id_da_ztColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表""members_user""中列""id_da_zt""的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tablemembers_user.id_da_ztColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property id_da_date() As Date
            Get
                Try 
                    Return CType(Me(Me.tablemembers_user.id_da_dateColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表""members_user""中列""id_da_date""的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tablemembers_user.id_da_dateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property id_time_date() As Date
            Get
                Try 
                    Return CType(Me(Me.tablemembers_user.id_time_dateColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表""members_user""中列""id_time_date""的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tablemembers_user.id_time_dateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property id_time_zt() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablemembers_user.id_time_ztColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表""members_user""中列""id_time_zt""的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tablemembers_user.id_time_ztColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property id_time_class() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablemembers_user.id_time_classColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表""members_user""中列""id_time_class""的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tablemembers_user.id_time_classColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property id_zf_date() As Date
            Get
                Try 
                    Return CType(Me(Me.tablemembers_user.id_zf_dateColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表""members_user""中列""id_zf_date""的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tablemembers_user.id_zf_dateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property id_right_zt() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablemembers_user.id_right_ztColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表""members_user""中列""id_right_zt""的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tablemembers_user.id_right_ztColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property id_DNA_city() As String
            Get
                Try 
                    Return CType(Me(Me.tablemembers_user.id_DNA_cityColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表""members_user""中列""id_DNA_city""的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tablemembers_user.id_DNA_cityColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property id_DNA() As String
            Get
                Try 
                    Return CType(Me(Me.tablemembers_user.id_DNAColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表""members_user""中列""id_DNA""的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tablemembers_user.id_DNAColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property id_bbs_tx() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablemembers_user.id_bbs_txColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表""members_user""中列""id_bbs_tx""的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tablemembers_user.id_bbs_txColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property id_bbs_pic_num() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablemembers_user.id_bbs_pic_numColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表""members_user""中列""id_bbs_pic_num""的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tablemembers_user.id_bbs_pic_numColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property id_view_zt() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablemembers_user.id_view_ztColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表""members_user""中列""id_view_zt""的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tablemembers_user.id_view_ztColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property id_online_zt() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablemembers_user.id_online_ztColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表""members_user""中列""id_online_zt""的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tablemembers_user.id_online_ztColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property id_look_zt() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablemembers_user.id_look_ztColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表""members_user""中列""id_look_zt""的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tablemembers_user.id_look_ztColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property id_guanzhu_zt() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablemembers_user.id_guanzhu_ztColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表""members_user""中列""id_guanzhu_zt""的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tablemembers_user.id_guanzhu_ztColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property id_contact_zt() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablemembers_user.id_contact_ztColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表""members_user""中列""id_contact_zt""的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tablemembers_user.id_contact_ztColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property id_members_zt() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablemembers_user.id_members_ztColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表""members_user""中列""id_members_zt""的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tablemembers_user.id_members_ztColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property id_order_date() As Date
            Get
                Try 
                    Return CType(Me(Me.tablemembers_user.id_order_dateColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表""members_user""中列""id_order_date""的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tablemembers_user.id_order_dateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property id_order_site_date() As Date
            Get
                Try 
                    Return CType(Me(Me.tablemembers_user.id_order_site_dateColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表""members_user""中列""id_order_site_date""的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tablemembers_user.id_order_site_dateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property id_order_login_date() As Date
            Get
                Try 
                    Return CType(Me(Me.tablemembers_user.id_order_login_dateColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表""members_user""中列""id_order_login_date""的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tablemembers_user.id_order_login_dateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property id_order_login() As Date
            Get
                Try 
                    Return CType(Me(Me.tablemembers_user.id_order_loginColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表""members_user""中列""id_order_login""的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tablemembers_user.id_order_loginColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property id_ms_txt() As String
            Get
                Try 
                    Return CType(Me(Me.tablemembers_user.id_ms_txtColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表""members_user""中列""id_ms_txt""的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tablemembers_user.id_ms_txtColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property id_sys_zt() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablemembers_user.id_sys_ztColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表""members_user""中列""id_sys_zt""的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tablemembers_user.id_sys_ztColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property id_Channel() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablemembers_user.id_ChannelColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表""members_user""中列""id_Channel""的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tablemembers_user.id_ChannelColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property id_print() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablemembers_user.id_printColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表""members_user""中列""id_print""的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tablemembers_user.id_printColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isid_numNull() As Boolean
            Return Me.IsNull(Me.tablemembers_user.id_numColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setid_numNull()
            Me(Me.tablemembers_user.id_numColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isid_ads1Null() As Boolean
            Return Me.IsNull(Me.tablemembers_user.id_ads1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setid_ads1Null()
            Me(Me.tablemembers_user.id_ads1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isid_emailNull() As Boolean
            Return Me.IsNull(Me.tablemembers_user.id_emailColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setid_emailNull()
            Me(Me.tablemembers_user.id_emailColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isid_psdNull() As Boolean
            Return Me.IsNull(Me.tablemembers_user.id_psdColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setid_psdNull()
            Me(Me.tablemembers_user.id_psdColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isid_nickNull() As Boolean
            Return Me.IsNull(Me.tablemembers_user.id_nickColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setid_nickNull()
            Me(Me.tablemembers_user.id_nickColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsId_sexNull() As Boolean
            Return Me.IsNull(Me.tablemembers_user.Id_sexColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetId_sexNull()
            Me(Me.tablemembers_user.Id_sexColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isid_birthNull() As Boolean
            Return Me.IsNull(Me.tablemembers_user.id_birthColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setid_birthNull()
            Me(Me.tablemembers_user.id_birthColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isid_ageNull() As Boolean
            Return Me.IsNull(Me.tablemembers_user.id_ageColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setid_ageNull()
            Me(Me.tablemembers_user.id_ageColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isid_starNull() As Boolean
            Return Me.IsNull(Me.tablemembers_user.id_starColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setid_starNull()
            Me(Me.tablemembers_user.id_starColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isid_anasNull() As Boolean
            Return Me.IsNull(Me.tablemembers_user.id_anasColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setid_anasNull()
            Me(Me.tablemembers_user.id_anasColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isid_highNull() As Boolean
            Return Me.IsNull(Me.tablemembers_user.id_highColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setid_highNull()
            Me(Me.tablemembers_user.id_highColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isid_marNull() As Boolean
            Return Me.IsNull(Me.tablemembers_user.id_marColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setid_marNull()
            Me(Me.tablemembers_user.id_marColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isid_mingzuNull() As Boolean
            Return Me.IsNull(Me.tablemembers_user.id_mingzuColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setid_mingzuNull()
            Me(Me.tablemembers_user.id_mingzuColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isid_eduNull() As Boolean
            Return Me.IsNull(Me.tablemembers_user.id_eduColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setid_eduNull()
            Me(Me.tablemembers_user.id_eduColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isid_workNull() As Boolean
            Return Me.IsNull(Me.tablemembers_user.id_workColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setid_workNull()
            Me(Me.tablemembers_user.id_workColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isid_moneyNull() As Boolean
            Return Me.IsNull(Me.tablemembers_user.id_moneyColumn)
        End Function
        
    End Class
    
End Class
