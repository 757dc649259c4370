Option Strict Off
Option Explicit On

Partial Public Class mydbDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class members_userRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property id_txt() As String
            Get
                Try 
                    Return CType(Me(Me.tablemembers_user.id_txtColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表""members_user""中列""id_txt""的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tablemembers_user.id_txtColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property id_txt_zt() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablemembers_user.id_txt_ztColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表""members_user""中列""id_txt_zt""的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tablemembers_user.id_txt_ztColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property id_UU() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablemembers_user.id_UUColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表""members_user""中列""id_UU""的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tablemembers_user.id_UUColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property id_photo() As String
            Get
                Try 
                    Return CType(Me(Me.tablemembers_user.id_photoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表""members_user""中列""id_photo""的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tablemembers_user.id_photoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property id_photo_zt() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablemembers_user.id_photo_ztColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表""members_user""中列""id_photo_zt""的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tablemembers_user.id_photo_ztColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property id_photo_dj() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablemembers_user.id_photo_djColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表""members_user""中列""id_photo_dj""的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tablemembers_user.id_photo_djColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property id_photo_psd() As String
            Get
                Try 
                    Return CType(Me(Me.tablemembers_user.id_photo_psdColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表""members_user""中列""id_photo_psd""的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tablemembers_user.id_photo_psdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property id_photo_url() As String
            Get
                Try 
                    Return CType(Me(Me.tablemembers_user.id_photo_urlColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表""members_user""中列""id_photo_url""的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tablemembers_user.id_photo_urlColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property id_photo_sh() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablemembers_user.id_photo_shColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表""members_user""中列""id_photo_sh""的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tablemembers_user.id_photo_shColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property id_photo_date() As Date
            Get
                Try 
                    Return CType(Me(Me.tablemembers_user.id_photo_dateColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表""members_user""中列""id_photo_date""的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tablemembers_user.id_photo_dateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property id_mymap_zt() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablemembers_user.id_mymap_ztColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表""members_user""中列""id_mymap_zt""的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tablemembers_user.id_mymap_ztColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property id_video() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablemembers_user.id_videoColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表""members_user""中列""id_video""的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tablemembers_user.id_videoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property id_my_star() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablemembers_user.id_my_starColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表""members_user""中列""id_my_star""的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tablemembers_user.id_my_starColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property id_meili() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablemembers_user.id_meiliColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表""members_user""中列""id_meili""的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tablemembers_user.id_meiliColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property id_login_date() As Date
            Get
                Try 
                    Return CType(Me(Me.tablemembers_user.id_login_dateColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表""members_user""中列""id_login_date""的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tablemembers_user.id_login_dateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property id_date() As Date
            Get
                Try 
                    Return CType(Me(Me.tablemembers_user.id_dateColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表""members_user""中列""id_date""的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tablemembers_user.id_dateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property id_login_num() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablemembers_user.id_login_numColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表""members_user""中列""id_login_num""的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tablemembers_user.id_login_numColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property id_look_num() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablemembers_user.id_look_numColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表""members_user""中列""id_look_num""的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tablemembers_user.id_look_numColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property id_class() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablemembers_user.id_classColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表""members_user""中列""id_class""的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tablemembers_user.id_classColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property id_pass() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablemembers_user.id_passColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表""members_user""中列""id_pass""的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tablemembers_user.id_passColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property id_sh() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablemembers_user.id_shColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表""members_user""中列""id_sh""的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tablemembers_user.id_shColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property id_sh_times() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablemembers_user.id_sh_timesColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表""members_user""中列""id_sh_times""的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tablemembers_user.id_sh_timesColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property id_sh_date() As Date
            Get
                Try 
                    Return CType(Me(Me.tablemembers_user.id_sh_dateColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表""members_user""中列""id_sh_date""的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tablemembers_user.id_sh_dateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property id_tj() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablemembers_user.id_tjColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表""members_user""中列""id_tj""的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tablemembers_user.id_tjColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property id_tj_num() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablemembers_user.id_tj_numColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表""members_user""中列""id_tj_num""的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tablemembers_user.id_tj_numColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property id_tj_date() As Date
            Get
                Try 
                    Return CType(Me(Me.tablemembers_user.id_tj_dateColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表""members_user""中列""id_tj_date""的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tablemembers_user.id_tj_dateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property id_tj_index() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablemembers_user.id_tj_indexColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表""members_user""中列""id_tj_index""的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tablemembers_user.id_tj_indexColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property id_good_zt() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablemembers_user.id_good_ztColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表""members_user""中列""id_good_zt""的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tablemembers_user.id_good_ztColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property id_zy_zt() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablemembers_user.id_zy_ztColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表""members_user""中列""id_zy_zt""的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tablemembers_user.id_zy_ztColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property id_zt() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablemembers_user.id_ztColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表""members_user""中列""id_zt""的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tablemembers_user.id_ztColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property id_code_zt() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablemembers_user.id_code_ztColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表""members_user""中列""id_code_zt""的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tablemembers_user.id_code_ztColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property id_paixu() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablemembers_user.id_paixuColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表""members_user""中列""id_paixu""的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tablemembers_user.id_paixuColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property id_IP() As String
            Get
                Try 
                    Return CType(Me(Me.tablemembers_user.id_IPColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表""members_user""中列""id_IP""的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tablemembers_user.id_IPColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property id_online() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablemembers_user.id_onlineColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表""members_user""中列""id_online""的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tablemembers_user.id_onlineColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property id_txt_num() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablemembers_user.id_txt_numColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表""members_user""中列""id_txt_num""的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tablemembers_user.id_txt_numColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property id_ads() As String
            Get
                Try 
                    Return CType(Me(Me.tablemembers_user.id_adsColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表""members_user""中列""id_ads""的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tablemembers_user.id_adsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property id_eo() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablemembers_user.id_eoColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表""members_user""中列""id_eo""的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tablemembers_user.id_eoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property id_car() As String
            Get
                Try 
                    Return CType(Me(Me.tablemembers_user.id_carColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表""members_user""中列""id_car""的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tablemembers_user.id_carColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property id_yahoo() As String
            Get
                Try 
                    Return CType(Me(Me.tablemembers_user.id_yahooColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表""members_user""中列""id_yahoo""的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tablemembers_user.id_yahooColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property id_emailaa() As String
            Get
                Try 
                    Return CType(Me(Me.tablemembers_user.id_emailaaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表""members_user""中列""id_emailaa""的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tablemembers_user.id_emailaaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property id_lx() As String
            Get
                Try 
                    Return CType(Me(Me.tablemembers_user.id_lxColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表""members_user""中列""id_lx""的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tablemembers_user.id_lxColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property id_MSN() As String
            Get
                Try 
                    Return CType(Me(Me.tablemembers_user.id_MSNColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表""members_user""中列""id_MSN""的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tablemembers_user.id_MSNColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property id_uu_date() As Date
            Get
                Try 
                    Return CType(Me(Me.tablemembers_user.id_uu_dateColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表""members_user""中列""id_uu_date""的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tablemembers_user.id_uu_dateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property id_px_date() As Date
            Get
                Try 
                    Return CType(Me(Me.tablemembers_user.id_px_dateColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表""members_user""中列""id_px_date""的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tablemembers_user.id_px_dateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property id_reason() As String
            Get
                Try 
                    Return CType(Me(Me.tablemembers_user.id_reasonColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表""members_user""中列""id_reason""的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tablemembers_user.id_reasonColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property id_party_day() As String
            Get
                Try 
                    Return CType(Me(Me.tablemembers_user.id_party_dayColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表""members_user""中列""id_party_day""的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tablemembers_user.id_party_dayColumn) = value
            End Set
        End Property
        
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
