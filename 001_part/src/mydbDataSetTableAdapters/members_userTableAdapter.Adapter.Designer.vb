Namespace mydbDataSetTableAdapters
    
    Partial Public Class members_userTableAdapter
        Inherits Global.System.ComponentModel.Component
        
        Private WithEvents _adapter As Global.System.Data.OleDb.OleDbDataAdapter
        
        Private _connection As Global.System.Data.OleDb.OleDbConnection
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend ReadOnly Property Adapter() As Global.System.Data.OleDb.OleDbDataAdapter
            Get
                If (Me._adapter Is Nothing) Then
                    Me.InitAdapter
                End If
                Return Me._adapter
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend ReadOnly Property Connection() As Global.System.Data.OleDb.OleDbConnection
            Get
                If (Me._connection Is Nothing) Then
                    Me._connection = New Global.System.Data.OleDb.OleDbConnection(Global.婚介管理系统.My.MySettings.Default.mydbConnectionString)
                End If
                Return Me._connection
            End Get
        End Property
        
        ' Insert and Update set their parameters by position in the column order of members_userDataTable
        ' (id left out); Update then takes Original_id and an (IsNull, value) pair for every Integer or Date column.
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitAdapter()
            Me._adapter = New Global.System.Data.OleDb.OleDbDataAdapter("SELECT * FROM `members_user`", Me.Connection)
            Dim names As New Global.System.Collections.Generic.List(Of String)
            Dim sets As New Global.System.Collections.Generic.List(Of String)
            Dim wheres As New Global.System.Collections.Generic.List(Of String)
            Dim insertCommand As New Global.System.Data.OleDb.OleDbCommand("", Me.Connection)
            Dim updateCommand As New Global.System.Data.OleDb.OleDbCommand("", Me.Connection)
            Dim originals As New Global.System.Collections.Generic.List(Of Global.System.Data.OleDb.OleDbParameter)
            originals.Add(New Global.System.Data.OleDb.OleDbParameter("Original_id", Global.System.Data.OleDb.OleDbType.[Integer]))
            wheres.Add("(`id` = ?)")
            For Each column As Global.System.Data.DataColumn In New Global.婚介管理系统.mydbDataSet.members_userDataTable().Columns
                If (column.ColumnName = "id") Then
                    Continue For
                End If
                Dim type As Global.System.Data.OleDb.OleDbType = Global.System.Data.OleDb.OleDbType.VarChar
                If (column.DataType Is GetType(Integer)) Then
                    type = Global.System.Data.OleDb.OleDbType.[Integer]
                ElseIf (column.DataType Is GetType(Date)) Then
                    type = Global.System.Data.OleDb.OleDbType.[Date]
                End If
                names.Add("`" & column.ColumnName & "`")
                sets.Add("`" & column.ColumnName & "` = ?")
                insertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter(column.ColumnName, type))
                updateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter(column.ColumnName, type))
                If (type <> Global.System.Data.OleDb.OleDbType.VarChar) Then
                    wheres.Add("((? = 1 AND `" & column.ColumnName & "` IS NULL) OR (`" & column.ColumnName & "` = ?))")
                    originals.Add(New Global.System.Data.OleDb.OleDbParameter("IsNull_" & column.ColumnName, Global.System.Data.OleDb.OleDbType.[Integer]))
                    originals.Add(New Global.System.Data.OleDb.OleDbParameter("Original_" & column.ColumnName, type))
                End If
            Next
            For Each parameter As Global.System.Data.OleDb.OleDbParameter In originals
                updateCommand.Parameters.Add(parameter)
            Next
            insertCommand.CommandText = "INSERT INTO `members_user` (" & String.Join(", ", names.ToArray()) & ") VALUES (" & String.Join(", ", Global.System.Linq.Enumerable.Repeat("?", names.Count).ToArray()) & ")"
            updateCommand.CommandText = "UPDATE `members_user` SET " & String.Join(", ", sets.ToArray()) & " WHERE (" & String.Join(" AND ", wheres.ToArray()) & ")"
            Me._adapter.InsertCommand = insertCommand
            Me._adapter.UpdateCommand = updateCommand
        End Sub
    End Class
    
End Namespace
