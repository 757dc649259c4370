' Stand-in for ADOX (ADO Extensions for DDL): Catalog.Create makes an empty SQLite database file and
' Tables.Append creates the table in the catalog's database, mapping the Jet types to SQLite.

Namespace Global.ADOX

    Public Enum DataTypeEnum
        adInteger = 3
        adDouble = 5
        adDate = 7
        adVarWChar = 202
        adLongVarWChar = 203
        adVarBinary = 204
    End Enum

    Public Enum KeyTypeEnum
        adKeyPrimary = 1
    End Enum

    Public Class Catalog
        Public ReadOnly Tables As Tables

        Public Sub New()
            Tables = New Tables(Me)
        End Sub

        ' An ADODB.Connection or a connection string.
        Public Property ActiveConnection As Object

        Public Function Create(ConnectString As String) As Object
            Dim path = Global.System.Data.OleDb.OleDbConnection.DataSourcePath(ConnectString)
            If IO.File.Exists(path) Then Throw New InvalidOperationException("Database already exists.")
            Using c As New Mono.Data.Sqlite.SqliteConnection(Global.System.Data.OleDb.OleDbConnection.SqliteConnectionString(path, False))
                c.Open()
            End Using
            ActiveConnection = ConnectString
            Return ConnectString
        End Function
    End Class

    Public Class CatalogClass
        Inherits Catalog
    End Class

    Public Class Tables
        Private ReadOnly _catalog As Catalog

        Friend Sub New(catalog As Catalog)
            _catalog = catalog
        End Sub

        Public Sub Append(Item As Object)
            Dim sql = DirectCast(Item, Table).CreateSql()
            Dim active = _catalog.ActiveConnection
            If TypeOf active Is ADODB.Connection Then
                Dim c = DirectCast(active, ADODB.Connection).OleDb
                If c Is Nothing Then Throw New InvalidOperationException("Operation is not allowed when the object is closed.")
                Call New Global.System.Data.OleDb.OleDbCommand(sql, c).ExecuteNonQuery()
            Else
                Using c As New Global.System.Data.OleDb.OleDbConnection(CStr(active))
                    c.Open()
                    Call New Global.System.Data.OleDb.OleDbCommand(sql, c).ExecuteNonQuery()
                End Using
            End If
        End Sub
    End Class

    Public Class Table
        Public Property Name As String = ""
        Public ReadOnly Columns As New Columns
        Public ReadOnly Keys As New Keys

        ' adInteger INT (AutoIncrement: INTEGER PRIMARY KEY AUTOINCREMENT), adDouble DOUBLE, adDate
        ' DATETIME, adVarWChar/adLongVarWChar TEXT (compared without case, as Jet), adVarBinary BLOB.
        Friend Function CreateSql() As String
            Dim primary = Keys.PrimaryColumns
            Dim inlineKey = False
            Dim defs As New List(Of String)
            For Each col In Columns.Items
                Dim def = Global.System.Data.OleDb.JetSql.Quote(col.Name) & " "
                Dim isKey = primary.Contains(col.Name, StringComparer.OrdinalIgnoreCase)
                ' Here an AutoIncrement column becomes the table's primary key even when no key is
                ' appended, while in Jet an AutoNumber column is a key only if a key names it.
                If col.AutoIncrement AndAlso Not inlineKey AndAlso (primary.Count = 0 OrElse (primary.Count = 1 AndAlso isKey)) Then
                    def &= "INTEGER PRIMARY KEY AUTOINCREMENT"
                    inlineKey = True
                Else
                    Select Case col.Type
                        Case DataTypeEnum.adInteger : def &= "INT"
                        Case DataTypeEnum.adDouble : def &= "DOUBLE"
                        Case DataTypeEnum.adDate : def &= "DATETIME"
                        ' DefinedSize is never used, so a text column has no length limit here,
                        ' unlike Jet, which limits adVarWChar to its DefinedSize (at most 255).
                        Case DataTypeEnum.adVarWChar, DataTypeEnum.adLongVarWChar : def &= "TEXT COLLATE NOCASE"
                        Case DataTypeEnum.adVarBinary : def &= "BLOB"
                        Case Else : Throw New NotSupportedException("Column type " & col.Type.ToString() & " is not supported.")
                    End Select
                    If isKey Then def &= " NOT NULL"
                End If
                defs.Add(def)
            Next
            If primary.Count > 0 AndAlso Not inlineKey Then defs.Add("PRIMARY KEY (" & String.Join(", ", primary.Select(AddressOf Global.System.Data.OleDb.JetSql.Quote)) & ")")
            Return "CREATE TABLE " & Global.System.Data.OleDb.JetSql.Quote(Name) & " (" & String.Join(", ", defs) & ")"
        End Function
    End Class

    Public Class Columns
        Friend ReadOnly Items As New List(Of Column)

        ' With a Column object the column keeps its own Type; the other arguments apply to a name.
        Public Sub Append(Item As Object, Optional Type As DataTypeEnum = DataTypeEnum.adVarWChar, Optional DefinedSize As Integer = 0)
            Dim col = TryCast(Item, Column)
            If col Is Nothing Then
                col = New Column()
                col.Name = CStr(Item)
                col.Type = Type
                col.DefinedSize = DefinedSize
            End If
            Items.Add(col)
        End Sub
    End Class

    Public Class Column
        Public Property Name As String = ""
        Public Property Type As DataTypeEnum = DataTypeEnum.adVarWChar
        Public Property DefinedSize As Integer
        Public Property ParentCatalog As Catalog
        Public ReadOnly Properties As New Properties

        Friend ReadOnly Property AutoIncrement As Boolean
            Get
                Dim p = Properties.Find("AutoIncrement")
                Return p IsNot Nothing AndAlso CBool(p.Value)
            End Get
        End Property
    End Class

    Public Class Properties
        Private ReadOnly _items As New Dictionary(Of String, ColumnProperty)(StringComparer.OrdinalIgnoreCase)

        Default Public ReadOnly Property Item(Index As Object) As ColumnProperty
            Get
                Dim name = CStr(Index)
                ' Any name gives a property, and only AutoIncrement has an effect; ADOX fails on a
                ' name its provider does not know.
                If Not _items.ContainsKey(name) Then _items(name) = New ColumnProperty With {.Name = name}
                Return _items(name)
            End Get
        End Property

        Friend Function Find(name As String) As ColumnProperty
            Dim p As ColumnProperty = Nothing
            _items.TryGetValue(name, p)
            Return p
        End Function
    End Class

    ' ADOX's Property object (renamed: Property is a Visual Basic keyword).
    Public Class ColumnProperty
        Public Property Name As String
        Public Property Value As Object
    End Class

    Public Class Keys
        Friend ReadOnly PrimaryColumns As New List(Of String)

        ' The key column is a Column object or a column name.
        Public Sub Append(Item As Object, Optional Type As KeyTypeEnum = KeyTypeEnum.adKeyPrimary, Optional Column As Object = Nothing, Optional RelatedTable As String = "", Optional RelatedColumn As String = "")
            ' Unlike ADOX, which also appends unique and foreign keys, only primary keys are
            ' accepted; the key name in Item is ignored.
            If Type <> KeyTypeEnum.adKeyPrimary Then Throw New NotSupportedException()
            PrimaryColumns.Add(If(TypeOf Column Is Global.ADOX.Column, DirectCast(Column, Global.ADOX.Column).Name, CStr(Column)))
        End Sub
    End Class

End Namespace
