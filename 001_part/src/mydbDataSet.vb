' Adds typed null handling and change-notification types for members_user rows to a DataSet
' subclass. The row helpers test or store database null for three columns, each reached through
' the owning table's column object rather than by column name. The event-args class pairs a row
' with the DataRowAction applied to it. The delegate gives handlers the usual
' sender-plus-arguments shape for that event.
Partial Public Class mydbDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class members_userRow
        Inherits Global.System.Data.DataRow
        
        ''' <summary>
        ''' Each Is…Null and Set…Null pair covers one column. The Is form returns DataRow.IsNull for
        ''' that column. The Set form stores Convert.DBNull in it, so the matching Is form then
        ''' returns True.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isid_sys_ztNull() As Boolean
            Return Me.IsNull(Me.tablemembers_user.id_sys_ztColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setid_sys_ztNull()
            Me(Me.tablemembers_user.id_sys_ztColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isid_ChannelNull() As Boolean
            Return Me.IsNull(Me.tablemembers_user.id_ChannelColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setid_ChannelNull()
            Me(Me.tablemembers_user.id_ChannelColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isid_printNull() As Boolean
            Return Me.IsNull(Me.tablemembers_user.id_printColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setid_printNull()
            Me(Me.tablemembers_user.id_printColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class members_userRowChangeEvent
        Inherits Global.System.EventArgs
        
        ''' <summary>
        ''' Both fields are assigned only in the constructor and exposed only through read-only
        ''' properties, so the row and action a handler sees are fixed when the event object is
        ''' created.
        ''' </summary>
        Private eventRow As members_userRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As members_userRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As members_userRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Handlers receive the raising object as sender and a members_userRowChangeEvent saying which
    ''' row changed and which DataRowAction was applied.
    ''' </summary>
    Public Delegate Sub members_userRowChangeEventHandler(ByVal sender As Object, ByVal e As members_userRowChangeEvent)
End Class
