' Stand-in for System.Data.OleDb.OleDbType, OleDbParameter and OleDbParameterCollection. Values are
' converted by the declared OleDbType when the command runs, as OleDb does; dates are stored as
' text "yyyy-MM-dd HH:mm:ss".

Namespace Global.System.Data.OleDb

    ''' <summary>
    ''' Only these five members exist here; System.Data.OleDb.OleDbType also has BigInt, Boolean,
    ''' VarWChar and many others.
    ''' </summary>
    Public Enum OleDbType
        [Integer] = 3
        [Double] = 5
        [Date] = 7
        VarChar = 200
        VarBinary = 204
    End Enum

    Public NotInheritable Class OleDbParameter
        Inherits Common.DbParameter

        Private _name As String = ""
        Private _type As OleDbType
        Private _typeSet As Boolean
        Private _value As Object
        Private _size As Integer
        Private _direction As ParameterDirection = ParameterDirection.Input
        Private _sourceColumn As String = ""
        Private _sourceVersion As DataRowVersion = DataRowVersion.Current

        Public Sub New()
        End Sub

        Public Sub New(name As String, dataType As OleDbType)
            _name = name
            Me.OleDbType = dataType
        End Sub

        Public Sub New(name As String, dataType As OleDbType, size As Integer)
            Me.New(name, dataType)
            _size = size
        End Sub

        Public Sub New(name As String, value As Object)
            _name = name
            _value = value
        End Sub

        ''' <summary>
        ''' Until it is set, this returns 0, which names no member here; System.Data.OleDb instead
        ''' infers the type from Value, and gives VarWChar when Value is null.
        ''' </summary>
        Public Property OleDbType As OleDbType
            Get
                Return _type
            End Get
            Set(value As OleDbType)
                _type = value
                _typeSet = True
            End Set
        End Property

        Public Overrides Property DbType As DbType
            Get
                ' While no type is set, this returns Object whatever Value holds;
                ' System.Data.OleDb infers DbType from Value instead.
                If Not _typeSet Then Return DbType.Object
                Select Case _type
                    Case OleDbType.Integer : Return DbType.Int32
                    Case OleDbType.Double : Return DbType.Double
                    Case OleDbType.Date : Return DbType.DateTime
                    Case OleDbType.VarBinary : Return DbType.Binary
                End Select
                Return DbType.AnsiString
            End Get
            Set(value As DbType)
                Select Case value
                    Case DbType.Int32 : OleDbType = OleDbType.Integer
                    Case DbType.Double : OleDbType = OleDbType.Double
                    Case DbType.DateTime, DbType.Date : OleDbType = OleDbType.Date
                    Case DbType.Binary : OleDbType = OleDbType.VarBinary
                    ' DbType.String maps to VarChar here, where System.Data.OleDb maps it to
                    ' VarWChar.
                    Case DbType.String, DbType.AnsiString : OleDbType = OleDbType.VarChar
                    ' Any other DbType, such as Int64, Boolean or Decimal, silently clears the
                    ' type here; System.Data.OleDb maps most of them to an OleDbType of their own.
                    Case Else : ResetDbType()
                End Select
            End Set
        End Property

        Public Overrides Sub ResetDbType()
            _typeSet = False
        End Sub

        Public Overrides Property Direction As ParameterDirection
            Get
                Return _direction
            End Get
            Set(value As ParameterDirection)
                _direction = value
            End Set
        End Property

        Public Overrides Property IsNullable As Boolean

        Public Overrides Property ParameterName As String
            Get
                Return _name
            End Get
            Set(value As String)
                _name = If(value, "")
            End Set
        End Property

        Public Overrides Property Size As Integer
            Get
                Return _size
            End Get
            Set(value As Integer)
                _size = value
            End Set
        End Property

        Public Overrides Property SourceColumn As String
            Get
                Return _sourceColumn
            End Get
            Set(value As String)
                _sourceColumn = If(value, "")
            End Set
        End Property

        Public Overrides Property SourceColumnNullMapping As Boolean

        Public Overrides Property SourceVersion As DataRowVersion
            Get
                Return _sourceVersion
            End Get
            Set(value As DataRowVersion)
                _sourceVersion = value
            End Set
        End Property

        Public Overrides Property Value As Object
            Get
                Return _value
            End Get
            Set(value As Object)
                _value = value
            End Set
        End Property

        ' The value handed to SQLite, converted by the declared type (or by the value's own type).
        Friend Function BindValue() As Object
            Dim v = _value
            If v Is Nothing Then Throw New InvalidOperationException("Parameter " & _name & " has no default value.")
            If TypeOf v Is DBNull Then Return v
            Dim culture = Globalization.CultureInfo.CurrentCulture
            Try
                If Not _typeSet Then
                    If TypeOf v Is Date Then Return JetSql.FormatDate(DirectCast(v, Date))
                    If TypeOf v Is Boolean Then Return If(DirectCast(v, Boolean), -1, 0)
                    If TypeOf v Is Single OrElse TypeOf v Is Decimal Then Return Convert.ToDouble(v)
                    If TypeOf v Is Integer OrElse TypeOf v Is Long OrElse TypeOf v Is Short OrElse TypeOf v Is Byte OrElse TypeOf v Is Double OrElse TypeOf v Is String OrElse TypeOf v Is Byte() Then Return v
                    Return Convert.ToString(v, culture)
                End If
                Select Case _type
                    Case OleDbType.Integer
                        Return Convert.ToInt32(v, culture)
                    Case OleDbType.Double
                        Return Convert.ToDouble(v, culture)
                    Case OleDbType.Date
                        If TypeOf v Is String Then
                            Dim d As Date
                            If Not JetSql.TryParseParamDate(DirectCast(v, String), d) Then Throw New FormatException()
                            Return JetSql.FormatDate(d)
                        End If
                        Return JetSql.FormatDate(Convert.ToDateTime(v, culture))
                    Case OleDbType.VarBinary
                        Return DirectCast(v, Byte())
                    Case Else
                        If TypeOf v Is Date Then Return JetSql.FormatDate(DirectCast(v, Date))
                        Return Convert.ToString(v, culture)
                End Select
            Catch ex As Exception When TypeOf ex Is FormatException OrElse TypeOf ex Is InvalidCastException OrElse TypeOf ex Is OverflowException
                Dim target = If(_type = OleDbType.Integer, "Int32", If(_type = OleDbType.Date, "DateTime", If(_type = OleDbType.VarBinary, "Byte[]", If(_type = OleDbType.Double, "Double", "String"))))
                Throw New InvalidCastException("Failed to convert parameter value from a " & v.GetType().Name & " to a " & target & ".", ex)
            End Try
        End Function
    End Class

    Public NotInheritable Class OleDbParameterCollection
        Inherits Common.DbParameterCollection

        Private ReadOnly _items As New List(Of OleDbParameter)

        ''' <summary>
        ''' Neither Add checks its argument. System.Data.OleDb throws for Nothing and for a
        ''' parameter already held by another collection, while here Nothing is stored and a shared
        ''' parameter goes into both lists.
        ''' </summary>
        Public Overloads Function Add(value As OleDbParameter) As OleDbParameter
            _items.Add(value)
            Return value
        End Function

        Public Overloads Function Add(parameterName As String, oleDbType As OleDbType) As OleDbParameter
            Return Add(New OleDbParameter(parameterName, oleDbType))
        End Function

        Public Overloads Function Add(parameterName As String, oleDbType As OleDbType, size As Integer) As OleDbParameter
            Return Add(New OleDbParameter(parameterName, oleDbType, size))
        End Function

        Public Overrides Function Add(value As Object) As Integer
            _items.Add(DirectCast(value, OleDbParameter))
            Return _items.Count - 1
        End Function

        Public Function AddWithValue(parameterName As String, value As Object) As OleDbParameter
            Return Add(New OleDbParameter(parameterName, value))
        End Function

        Public Overloads Sub AddRange(values As OleDbParameter())
            _items.AddRange(values)
        End Sub

        Public Overrides Sub AddRange(values As Array)
            For Each v In values
                Add(v)
            Next
        End Sub

        Default Public Shadows Property Item(index As Integer) As OleDbParameter
            Get
                Return _items(index)
            End Get
            Set(value As OleDbParameter)
                _items(index) = value
            End Set
        End Property

        Default Public Shadows Property Item(parameterName As String) As OleDbParameter
            Get
                Return _items(IndexOrThrow(parameterName))
            End Get
            Set(value As OleDbParameter)
                _items(IndexOrThrow(parameterName)) = value
            End Set
        End Property

        Private Function IndexOrThrow(parameterName As String) As Integer
            Dim i = IndexOf(parameterName)
            If i < 0 Then Throw New IndexOutOfRangeException("An OleDbParameter with ParameterName '" & parameterName & "' is not contained by this OleDbParameterCollection.")
            Return i
        End Function

        ' Case-sensitive match first, then case-insensitive.
        Public Overrides Function IndexOf(parameterName As String) As Integer
            Dim i = _items.FindIndex(Function(p) String.Equals(p.ParameterName, parameterName, StringComparison.Ordinal))
            If i >= 0 Then Return i
            Return _items.FindIndex(Function(p) String.Equals(p.ParameterName, parameterName, StringComparison.OrdinalIgnoreCase))
        End Function

        Public Overrides Function IndexOf(value As Object) As Integer
            Return _items.IndexOf(TryCast(value, OleDbParameter))
        End Function

        Public Overrides ReadOnly Property Count As Integer
            Get
                Return _items.Count
            End Get
        End Property

        Public Overrides ReadOnly Property SyncRoot As Object
            Get
                Return _items
            End Get
        End Property

        Public Overrides Sub Clear()
            _items.Clear()
        End Sub

        Public Overrides Function Contains(value As Object) As Boolean
            Return IndexOf(value) >= 0
        End Function

        Public Overrides Function Contains(value As String) As Boolean
            Return IndexOf(value) >= 0
        End Function

        Public Overrides Sub CopyTo(array As Array, index As Integer)
            DirectCast(_items, ICollection).CopyTo(array, index)
        End Sub

        Public Overrides Function GetEnumerator() As IEnumerator
            Return _items.GetEnumerator()
        End Function

        Protected Overrides Function GetParameter(index As Integer) As Common.DbParameter
            Return _items(index)
        End Function

        Protected Overrides Function GetParameter(parameterName As String) As Common.DbParameter
            Return Item(parameterName)
        End Function

        Public Overrides Sub Insert(index As Integer, value As Object)
            _items.Insert(index, DirectCast(value, OleDbParameter))
        End Sub

        Public Overrides Sub Remove(value As Object)
            ' A parameter that is not in the list is silently ignored here; System.Data.OleDb
            ' throws ArgumentException.
            _items.Remove(DirectCast(value, OleDbParameter))
        End Sub

        Public Overrides Sub RemoveAt(index As Integer)
            _items.RemoveAt(index)
        End Sub

        Public Overrides Sub RemoveAt(parameterName As String)
            _items.RemoveAt(IndexOrThrow(parameterName))
        End Sub

        Protected Overrides Sub SetParameter(index As Integer, value As Common.DbParameter)
            _items(index) = DirectCast(value, OleDbParameter)
        End Sub

        Protected Overrides Sub SetParameter(parameterName As String, value As Common.DbParameter)
            _items(IndexOrThrow(parameterName)) = DirectCast(value, OleDbParameter)
        End Sub
    End Class

End Namespace
