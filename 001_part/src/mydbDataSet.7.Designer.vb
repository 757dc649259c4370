Partial Public Class mydbDataSet
    Inherits Global.System.Data.DataSet
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class members_userRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property id_party_time() As String
            Get
                Try 
                    Return CType(Me(Me.tablemembers_user.id_party_timeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表""members_user""中列""id_party_time""的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tablemembers_user.id_party_timeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property id_88999_tj() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablemembers_user.id_88999_tjColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表""members_user""中列""id_88999_tj""的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tablemembers_user.id_88999_tjColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property id_88999_date() As Date
            Get
                Try 
                    Return CType(Me(Me.tablemembers_user.id_88999_dateColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表""members_user""中列""id_88999_date""的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tablemembers_user.id_88999_dateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property id_bbs_pic() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablemembers_user.id_bbs_picColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表""members_user""中列""id_bbs_pic""的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tablemembers_user.id_bbs_picColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property id_bbs_zt() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablemembers_user.id_bbs_ztColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表""members_user""中列""id_bbs_zt""的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tablemembers_user.id_bbs_ztColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property id_art() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablemembers_user.id_artColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表""members_user""中列""id_art""的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tablemembers_user.id_artColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property id_email_kj() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablemembers_user.id_email_kjColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表""members_user""中列""id_email_kj""的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tablemembers_user.id_email_kjColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property id_qq_kj() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablemembers_user.id_qq_kjColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表""members_user""中列""id_qq_kj""的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tablemembers_user.id_qq_kjColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property id_msn_kj() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablemembers_user.id_msn_kjColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表""members_user""中列""id_msn_kj""的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tablemembers_user.id_msn_kjColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property id_yh_kj() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablemembers_user.id_yh_kjColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表""members_user""中列""id_yh_kj""的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tablemembers_user.id_yh_kjColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property id_sj_kj() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablemembers_user.id_sj_kjColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表""members_user""中列""id_sj_kj""的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tablemembers_user.id_sj_kjColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property id_tel_kj() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablemembers_user.id_tel_kjColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表""members_user""中列""id_tel_kj""的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tablemembers_user.id_tel_kjColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property id_zl_zt() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablemembers_user.id_zl_ztColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表""members_user""中列""id_zl_zt""的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tablemembers_user.id_zl_ztColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property id_yb() As String
            Get
                Try 
                    Return CType(Me(Me.tablemembers_user.id_ybColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表""members_user""中列""id_yb""的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tablemembers_user.id_ybColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property id_from_date() As Date
            Get
                Try 
                    Return CType(Me(Me.tablemembers_user.id_from_dateColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表""members_user""中列""id_from_date""的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tablemembers_user.id_from_dateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property id_end_date() As Date
            Get
                Try 
                    Return CType(Me(Me.tablemembers_user.id_end_dateColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表""members_user""中列""id_end_date""的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tablemembers_user.id_end_dateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property id_email_num() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablemembers_user.id_email_numColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表""members_user""中列""id_email_num""的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tablemembers_user.id_email_numColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property id_zl_xt() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablemembers_user.id_zl_xtColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表""members_user""中列""id_zl_xt""的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tablemembers_user.id_zl_xtColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property id_tj_xt() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablemembers_user.id_tj_xtColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表""members_user""中列""id_tj_xt""的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tablemembers_user.id_tj_xtColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property id_tj_day() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablemembers_user.id_tj_dayColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表""members_user""中列""id_tj_day""的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tablemembers_user.id_tj_dayColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property id_msg_zt() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablemembers_user.id_msg_ztColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表""members_user""中列""id_msg_zt""的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tablemembers_user.id_msg_ztColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property id_live_date() As Date
            Get
                Try 
                    Return CType(Me(Me.tablemembers_user.id_live_dateColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表""members_user""中列""id_live_date""的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tablemembers_user.id_live_dateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property id_uu_talk() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablemembers_user.id_uu_talkColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表""members_user""中列""id_uu_talk""的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tablemembers_user.id_uu_talkColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property id_uu_talk_zt() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablemembers_user.id_uu_talk_ztColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表""members_user""中列""id_uu_talk_zt""的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tablemembers_user.id_uu_talk_ztColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property id_dl_company() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablemembers_user.id_dl_companyColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表""members_user""中列""id_dl_company""的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tablemembers_user.id_dl_companyColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property id_dl_poeple() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablemembers_user.id_dl_poepleColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表""members_user""中列""id_dl_poeple""的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tablemembers_user.id_dl_poepleColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property id_win() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablemembers_user.id_winColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表""members_user""中列""id_win""的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tablemembers_user.id_winColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property id_out() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablemembers_user.id_outColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表""members_user""中列""id_out""的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tablemembers_user.id_outColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property id_doc() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablemembers_user.id_docColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表""members_user""中列""id_doc""的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tablemembers_user.id_docColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property id_bbs_date() As Date
            Get
                Try 
                    Return CType(Me(Me.tablemembers_user.id_bbs_dateColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表""members_user""中列""id_bbs_date""的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tablemembers_user.id_bbs_dateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property id_dl_tj() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablemembers_user.id_dl_tjColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表""members_user""中列""id_dl_tj""的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tablemembers_user.id_dl_tjColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property id_dl_tj_num() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablemembers_user.id_dl_tj_numColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表""members_user""中列""id_dl_tj_num""的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tablemembers_user.id_dl_tj_numColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property id_dl_date() As Date
            Get
                Try 
                    Return CType(Me(Me.tablemembers_user.id_dl_dateColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表""members_user""中列""id_dl_date""的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tablemembers_user.id_dl_dateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property id_dl_tj_date() As Date
            Get
                Try 
                    Return CType(Me(Me.tablemembers_user.id_dl_tj_dateColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表""members_user""中列""id_dl_tj_date""的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tablemembers_user.id_dl_tj_dateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property id_88999_tj_day() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablemembers_user.id_88999_tj_dayColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表""members_user""中列""id_88999_tj_day""的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tablemembers_user.id_88999_tj_dayColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property id_88999_tj_num() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablemembers_user.id_88999_tj_numColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表""members_user""中列""id_88999_tj_num""的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tablemembers_user.id_88999_tj_numColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property id_log_date() As Date
            Get
                Try 
                    Return CType(Me(Me.tablemembers_user.id_log_dateColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表""members_user""中列""id_log_date""的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tablemembers_user.id_log_dateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property id_rightid() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablemembers_user.id_rightidColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表""members_user""中列""id_rightid""的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tablemembers_user.id_rightidColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property id_dl_user() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablemembers_user.id_dl_userColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表""members_user""中列""id_dl_user""的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tablemembers_user.id_dl_userColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property id_dl_Class() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablemembers_user.id_dl_ClassColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表""members_user""中列""id_dl_Class""的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tablemembers_user.id_dl_ClassColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property id_dl_begindate() As Date
            Get
                Try 
                    Return CType(Me(Me.tablemembers_user.id_dl_begindateColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表""members_user""中列""id_dl_begindate""的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tablemembers_user.id_dl_begindateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property id_dl_com_dj() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablemembers_user.id_dl_com_djColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表""members_user""中列""id_dl_com_dj""的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tablemembers_user.id_dl_com_djColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property id_dl_search_tj() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablemembers_user.id_dl_search_tjColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表""members_user""中列""id_dl_search_tj""的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tablemembers_user.id_dl_search_tjColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property id_dl_search_date() As Date
            Get
                Try 
                    Return CType(Me(Me.tablemembers_user.id_dl_search_dateColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表""members_user""中列""id_dl_search_date""的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tablemembers_user.id_dl_search_dateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property id_dl_search_day() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablemembers_user.id_dl_search_dayColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表""members_user""中列""id_dl_search_day""的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tablemembers_user.id_dl_search_dayColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
