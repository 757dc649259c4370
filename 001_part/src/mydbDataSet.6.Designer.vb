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
