' Stand-in for System.Data.OleDb.OleDbDataReader on Jet. The rows are read from SQLite at once
' (so no SQLite statement stays open) and each value comes back as Jet returns it for the column's
' declared type: Int32, Double, DateTime, Byte() or String, DBNull for NULL; integer expressions
' such as count(*) as Int32. Column names are looked up case-insensitively. Closing the connection
' closes the reader.

Namespace Global.System.Data.OleDb

    Public NotInheritable Class OleDbDataReader
        Inherits Common.DbDataReader

        Private ReadOnly _names As String()
        Private ReadOnly _declTypes As String()
        Private ReadOnly _types As Type()
        Private ReadOnly _rows As New List(Of Object())
        Private ReadOnly _recordsAffected As Integer
        Private ReadOnly _connection As OleDbConnection
        Private ReadOnly _closeConnection As Boolean
        Private _position As Integer = -1
        Private _closed As Boolean

        Friend Sub New(inner As Mono.Data.Sqlite.SqliteDataReader, connection As OleDbConnection, closeConnection As Boolean)
            _connection = connection
            _closeConnection = closeConnection
            Dim n = inner.FieldCount
            ReDim _names(n - 1), _declTypes(n - 1), _types(n - 1)
            Dim kinds(n - 1) As JetColKind
            For i = 0 To n - 1
                _names(i) = inner.GetName(i)
                _declTypes(i) = inner.GetDataTypeName(i)
                kinds(i) = JetSql.KindOf(_declTypes(i))
                _types(i) = JetSql.TypeOfKind(kinds(i))
            Next
            While inner.Read()
                Dim row(n - 1) As Object
                For i = 0 To n - 1
                    row(i) = JetSql.ReadValue(inner, i, kinds(i))
                    If _types(i) Is Nothing AndAlso Not TypeOf row(i) Is DBNull Then _types(i) = row(i).GetType()
                Next
                _rows.Add(row)
            End While
            For i = 0 To n - 1
                If _types(i) Is Nothing Then _types(i) = GetType(Object)
            Next
            _recordsAffected = inner.RecordsAffected
            connection.AddReader(Me)
        End Sub

        Friend Sub CloseFromConnection()
            _closed = True
        End Sub

        Public Overrides Sub Close()
            If _closed Then Return
            _closed = True
            _connection.RemoveReader(Me)
            If _closeConnection Then _connection.Close()
        End Sub

        Public Overrides Function Read() As Boolean
            If _closed Then Throw New InvalidOperationException("Invalid attempt to call Read when reader is closed.")
            If _position < _rows.Count Then _position += 1
            If _position < _rows.Count Then Return True
            ' Read to the end: the connection need not keep this reader any longer.
            _connection.RemoveReader(Me)
            Return False
        End Function

        Public Overrides Function NextResult() As Boolean
            Return False
        End Function

        Public Overrides ReadOnly Property Depth As Integer
            Get
                Return 0
            End Get
        End Property

        Public Overrides ReadOnly Property FieldCount As Integer
            Get
                Return _names.Length
            End Get
        End Property

        Public Overrides ReadOnly Property HasRows As Boolean
            Get
                Return _rows.Count > 0
            End Get
        End Property

        Public Overrides ReadOnly Property IsClosed As Boolean
            Get
                Return _closed
            End Get
        End Property

        Public Overrides ReadOnly Property RecordsAffected As Integer
            Get
                Return _recordsAffected
            End Get
        End Property

        Default Public Overrides ReadOnly Property Item(ordinal As Integer) As Object
            Get
                Return GetValue(ordinal)
            End Get
        End Property

        Default Public Overrides ReadOnly Property Item(name As String) As Object
            Get
                Return GetValue(GetOrdinal(name))
            End Get
        End Property

        Public Overrides Function GetValue(ordinal As Integer) As Object
            If _closed Then Throw New InvalidOperationException("Invalid attempt to read when reader is closed.")
            If _position < 0 OrElse _position >= _rows.Count Then Throw New InvalidOperationException("No data exists for the row/column.")
            Return _rows(_position)(ordinal)
        End Function

        Public Overrides Function GetValues(values As Object()) As Integer
            Dim n = Math.Min(values.Length, FieldCount)
            For i = 0 To n - 1
                values(i) = GetValue(i)
            Next
            Return n
        End Function

        Public Overrides Function IsDBNull(ordinal As Integer) As Boolean
            Return TypeOf GetValue(ordinal) Is DBNull
        End Function

        Public Overrides Function GetName(ordinal As Integer) As String
            Return _names(ordinal)
        End Function

        ' Exact name first, then case-insensitive.
        Public Overrides Function GetOrdinal(name As String) As Integer
            Dim i = Array.IndexOf(_names, name)
            If i < 0 Then i = Array.FindIndex(_names, Function(n) String.Equals(n, name, StringComparison.OrdinalIgnoreCase))
            If i < 0 Then Throw New IndexOutOfRangeException(name)
            Return i
        End Function

        Public Overrides Function GetFieldType(ordinal As Integer) As Type
            Return _types(ordinal)
        End Function

        Public Overrides Function GetDataTypeName(ordinal As Integer) As String
            Return If(_declTypes(ordinal) = "", _types(ordinal).Name, _declTypes(ordinal))
        End Function

        Public Overrides Function GetSchemaTable() As DataTable
            Dim t As New DataTable("SchemaTable")
            t.Columns.Add("ColumnName", GetType(String))
            t.Columns.Add("ColumnOrdinal", GetType(Integer))
            t.Columns.Add("ColumnSize", GetType(Integer))
            t.Columns.Add("DataType", GetType(Type))
            t.Columns.Add("AllowDBNull", GetType(Boolean))
            t.Columns.Add("IsKey", GetType(Boolean))
            t.Columns.Add("IsUnique", GetType(Boolean))
            t.Columns.Add("IsAutoIncrement", GetType(Boolean))
            t.Columns.Add("IsReadOnly", GetType(Boolean))
            t.Columns.Add("IsLong", GetType(Boolean))
            For i = 0 To FieldCount - 1
                ' Every column is reported as nullable, non-key and not read-only, with size -1,
                ' unlike OleDbDataReader, which reports the provider's column metadata.
                t.Rows.Add(_names(i), i, -1, _types(i), True, False, False, False, False, False)
            Next
            Return t
        End Function

        Public Overrides Function GetEnumerator() As IEnumerator
            Return New Common.DbEnumerator(Me)
        End Function

        ''' <summary>
        ''' This getter and the typed getters below convert the value with Convert, unlike
        ''' OleDbDataReader, which performs no conversion and throws InvalidCastException when the
        ''' value is not already of the requested type.
        ''' </summary>
        Public Overrides Function GetBoolean(ordinal As Integer) As Boolean
            Return Convert.ToBoolean(GetValue(ordinal))
        End Function

        Public Overrides Function GetByte(ordinal As Integer) As Byte
            Return Convert.ToByte(GetValue(ordinal))
        End Function

        Public Overrides Function GetBytes(ordinal As Integer, dataOffset As Long, buffer As Byte(), bufferOffset As Integer, length As Integer) As Long
            Dim data = DirectCast(GetValue(ordinal), Byte())
            If buffer Is Nothing Then Return data.Length
            Dim n = CInt(Math.Max(0, Math.Min(length, data.Length - dataOffset)))
            Array.Copy(data, dataOffset, buffer, bufferOffset, n)
            Return n
        End Function

        Public Overrides Function GetChar(ordinal As Integer) As Char
            Return Convert.ToChar(GetValue(ordinal))
        End Function

        Public Overrides Function GetChars(ordinal As Integer, dataOffset As Long, buffer As Char(), bufferOffset As Integer, length As Integer) As Long
            Dim data = GetString(ordinal)
            If buffer Is Nothing Then Return data.Length
            Dim n = CInt(Math.Max(0, Math.Min(length, data.Length - dataOffset)))
            data.CopyTo(CInt(dataOffset), buffer, bufferOffset, n)
            Return n
        End Function

        Public Overrides Function GetDateTime(ordinal As Integer) As Date
            Return Convert.ToDateTime(GetValue(ordinal))
        End Function

        Public Overrides Function GetDecimal(ordinal As Integer) As Decimal
            Return Convert.ToDecimal(GetValue(ordinal))
        End Function

        Public Overrides Function GetDouble(ordinal As Integer) As Double
            Return Convert.ToDouble(GetValue(ordinal))
        End Function

        Public Overrides Function GetFloat(ordinal As Integer) As Single
            Return Convert.ToSingle(GetValue(ordinal))
        End Function

        Public Overrides Function GetGuid(ordinal As Integer) As Guid
            ' Parses the value's text, unlike OleDbDataReader, which only returns a value already
            ' stored as a Guid.
            Return New Guid(GetString(ordinal))
        End Function

        Public Overrides Function GetInt16(ordinal As Integer) As Short
            Return Convert.ToInt16(GetValue(ordinal))
        End Function

        Public Overrides Function GetInt32(ordinal As Integer) As Integer
            Return Convert.ToInt32(GetValue(ordinal))
        End Function

        Public Overrides Function GetInt64(ordinal As Integer) As Long
            Return Convert.ToInt64(GetValue(ordinal))
        End Function

        Public Overrides Function GetString(ordinal As Integer) As String
            ' A DBNull value gives an empty string through Convert.ToString, unlike
            ' OleDbDataReader, which throws for a null value.
            Return Convert.ToString(GetValue(ordinal))
        End Function
    End Class

End Namespace
