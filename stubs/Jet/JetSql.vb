' Stand-in for the Jet 4.0 SQL engine behind System.Data.OleDb: translates the Jet SQL the program
' sends into SQLite SQL, converts dates and column values the way Jet does, and supplies the Jet
' functions the program calls (Mid, DateDiff, Now, IsDate) and Jet's case-insensitive LIKE.

Namespace Global.System.Data.OleDb

    Friend Enum JetTokKind
        Space
        Word
        Str
        Ident
        Param
        DateLit
        Punct
        Comment
    End Enum

    Friend Class JetTok
        Public Kind As JetTokKind
        Public Text As String
        Public Sub New(kind As JetTokKind, text As String)
            Me.Kind = kind
            Me.Text = text
        End Sub
    End Class

    Friend Enum JetColKind
        None
        Int
        Dbl
        DateTime
        Blob
        Text
    End Enum

    ' A translated statement: SQLite text, the number of positional markers, and for
    ' "ALTER TABLE t ALTER col ..." (no SQLite form) the table and column it names.
    Friend Class JetStatement
        Public Sql As String
        Public ParameterCount As Integer
        Public AlterTable As String
        Public AlterColumn As String
    End Class

    Friend NotInheritable Class JetSql

        Friend Const DateFormat As String = "yyyy-MM-dd HH:mm:ss"

        ' ISO and yyyy/M/d first, then US month/day/year (how Jet reads #a/b/c#).
        Private Shared ReadOnly DateFormats As String() = {
            "yyyy-M-d", "yyyy-M-d H:m", "yyyy-M-d H:m:s", "yyyy-M-d H:m:s.FFFFFFF", "yyyy-M-dTH:m:s", "yyyy-M-dTH:m:s.FFFFFFF",
            "yyyy/M/d", "yyyy/M/d H:m", "yyyy/M/d H:m:s", "yyyy/M/d h:m tt", "yyyy/M/d h:m:s tt",
            "M/d/yyyy", "M/d/yyyy H:m", "M/d/yyyy H:m:s", "M/d/yyyy h:m tt", "M/d/yyyy h:m:s tt"}

        Private Sub New()
        End Sub

        Friend Shared Function FormatDate(d As Date) As String
            Return d.ToString(DateFormat, Globalization.CultureInfo.InvariantCulture)
        End Function

        ' Date literal text (#...#) and stored text: fixed formats first, then the current culture.
        Friend Shared Function TryParseDate(s As String, ByRef d As Date) As Boolean
            If s Is Nothing Then Return False
            If Date.TryParseExact(s.Trim(), DateFormats, Globalization.CultureInfo.InvariantCulture, Globalization.DateTimeStyles.AllowWhiteSpaces, d) Then Return True
            Return Date.TryParse(s, Globalization.CultureInfo.CurrentCulture, Globalization.DateTimeStyles.AllowWhiteSpaces, d)
        End Function

        ' A String given to a Date parameter: the current culture first (CStr(Now)), then the fixed formats.
        Friend Shared Function TryParseParamDate(s As String, ByRef d As Date) As Boolean
            If Date.TryParse(s, Globalization.CultureInfo.CurrentCulture, Globalization.DateTimeStyles.AllowWhiteSpaces, d) Then Return True
            If TryParseDate(s, d) Then Return True
            Return Date.TryParse(s, Globalization.CultureInfo.InvariantCulture, Globalization.DateTimeStyles.AllowWhiteSpaces, d)
        End Function

        Friend Shared Function KindOf(declType As String) As JetColKind
            Dim t = If(declType, "").ToUpperInvariant()
            If t = "" Then Return JetColKind.None
            If t.Contains("CHAR") OrElse t.Contains("TEXT") OrElse t.Contains("CLOB") OrElse t.Contains("MEMO") OrElse t.Contains("STRING") Then Return JetColKind.Text
            If t.Contains("BLOB") OrElse t.Contains("BINARY") OrElse t.Contains("IMAGE") OrElse t.Contains("OLE") Then Return JetColKind.Blob
            If t.Contains("DATE") OrElse t.Contains("TIME") Then Return JetColKind.DateTime
            ' Yes/No, BIT, BYTE and SHORT columns count as Int here and read back as Integer,
            ' while Jet through OleDb returns Boolean, Byte and Int16 for them.
            If t.Contains("INT") OrElse t.Contains("COUNTER") OrElse t.Contains("LONG") OrElse t.Contains("SHORT") OrElse t.Contains("BYTE") OrElse t.Contains("BIT") OrElse t.Contains("BOOL") OrElse t.Contains("YESNO") Then Return JetColKind.Int
            ' Currency, Decimal and Single columns all read back as Double here, while Jet through
            ' OleDb returns Decimal for the first two and Single for the last.
            If t.Contains("DOUB") OrElse t.Contains("REAL") OrElse t.Contains("FLOA") OrElse t.Contains("NUM") OrElse t.Contains("DEC") OrElse t.Contains("CURR") OrElse t.Contains("MONEY") OrElse t.Contains("SINGLE") Then Return JetColKind.Dbl
            Return JetColKind.None
        End Function

        Friend Shared Function TypeOfKind(kind As JetColKind) As Type
            Select Case kind
                Case JetColKind.Int : Return GetType(Integer)
                Case JetColKind.Dbl : Return GetType(Double)
                Case JetColKind.DateTime : Return GetType(Date)
                Case JetColKind.Blob : Return GetType(Byte())
                Case JetColKind.Text : Return GetType(String)
            End Select
            Return Nothing
        End Function

        ' Reads one value of the current SQLite row as Jet returns it for the column's declared type.
        Friend Shared Function ReadValue(r As Mono.Data.Sqlite.SqliteDataReader, i As Integer, kind As JetColKind) As Object
            If r.IsDBNull(i) Then Return DBNull.Value
            Dim d As Double
            Select Case kind
                Case JetColKind.Int, JetColKind.Dbl
                    Try
                        d = r.GetDouble(i)
                    Catch ex As Exception
                        Dim s = r.GetString(i)
                        If s.Trim() = "" Then Return DBNull.Value
                        If Not Double.TryParse(s, Globalization.NumberStyles.Float, Globalization.CultureInfo.InvariantCulture, d) Then Return s
                    End Try
                    If kind = JetColKind.Dbl Then Return d
                    Return ToJetLong(d)
                Case JetColKind.DateTime
                    Dim s As String
                    Try
                        s = r.GetString(i)
                    Catch ex As Exception
                        Return Date.FromOADate(r.GetDouble(i))
                    End Try
                    Dim dt As Date
                    If Date.TryParseExact(s, DateFormat, Globalization.CultureInfo.InvariantCulture, Globalization.DateTimeStyles.None, dt) OrElse TryParseDate(s, dt) Then Return dt
                    If s.Trim() = "" Then Return DBNull.Value
                    Return s
                Case JetColKind.None
                    Dim ft = r.GetFieldType(i)
                    If ft Is GetType(Long) Then
                        Dim v = r.GetInt64(i)
                        If v >= Integer.MinValue AndAlso v <= Integer.MaxValue Then Return CInt(v)
                        Return v
                    ElseIf ft Is GetType(Double) Then
                        Return r.GetDouble(i)
                    End If
            End Select
            Return r.GetValue(i)
        End Function

        ' Jet rounds a Double stored into a Long column.
        Private Shared Function ToJetLong(d As Double) As Object
            Dim r = Math.Round(d)
            If r >= Integer.MinValue AndAlso r <= Integer.MaxValue Then Return CInt(r)
            Return CLng(r)
        End Function

        Friend Shared Function Tokenize(sql As String) As List(Of JetTok)
            Dim toks As New List(Of JetTok)
            Dim n = sql.Length
            Dim i = 0
            While i < n
                Dim c = sql(i)
                Dim j = i + 1
                Dim kind As JetTokKind
                If Char.IsWhiteSpace(c) Then
                    While j < n AndAlso Char.IsWhiteSpace(sql(j))
                        j += 1
                    End While
                    kind = JetTokKind.Space
                ElseIf c = "'"c Then
                    While j < n
                        If sql(j) = "'"c Then
                            If j + 1 < n AndAlso sql(j + 1) = "'"c Then
                                j += 2
                                Continue While
                            End If
                            j += 1
                            Exit While
                        End If
                        j += 1
                    End While
                    kind = JetTokKind.Str
                ElseIf c = """"c OrElse c = "`"c OrElse c = "["c Then
                    Dim close = If(c = "["c, "]"c, c)
                    While j < n AndAlso sql(j) <> close
                        j += 1
                    End While
                    j = Math.Min(j + 1, n)
                    kind = JetTokKind.Ident
                ElseIf c = "-"c AndAlso i + 1 < n AndAlso sql(i + 1) = "-"c Then
                    While j < n AndAlso sql(j) <> vbLf
                        j += 1
                    End While
                    kind = JetTokKind.Comment
                ElseIf c = "/"c AndAlso i + 1 < n AndAlso sql(i + 1) = "*"c Then
                    j = sql.IndexOf("*/", i + 2, StringComparison.Ordinal)
                    j = If(j < 0, n, j + 2)
                    kind = JetTokKind.Comment
                ElseIf c = "#"c AndAlso sql.IndexOf("#"c, i + 1) > 0 Then
                    j = sql.IndexOf("#"c, i + 1) + 1
                    kind = JetTokKind.DateLit
                ElseIf c = "?"c Then
                    kind = JetTokKind.Param
                ElseIf c = "@"c AndAlso j < n AndAlso (Char.IsLetter(sql(j)) OrElse sql(j) = "_"c) Then
                    While j < n AndAlso (Char.IsLetterOrDigit(sql(j)) OrElse sql(j) = "_"c)
                        j += 1
                    End While
                    kind = JetTokKind.Param
                ElseIf Char.IsLetterOrDigit(c) OrElse c = "_"c OrElse c = "."c OrElse c = "$"c Then
                    While j < n AndAlso (Char.IsLetterOrDigit(sql(j)) OrElse sql(j) = "_"c OrElse sql(j) = "."c OrElse sql(j) = "$"c)
                        j += 1
                    End While
                    kind = JetTokKind.Word
                Else
                    kind = JetTokKind.Punct
                End If
                toks.Add(New JetTok(kind, sql.Substring(i, j - i)))
                i = j
            End While
            Return toks
        End Function

        Private Shared Function Significant(toks As List(Of JetTok)) As List(Of Integer)
            Dim sig As New List(Of Integer)
            For k = 0 To toks.Count - 1
                If toks(k).Kind <> JetTokKind.Space AndAlso toks(k).Kind <> JetTokKind.Comment Then sig.Add(k)
            Next
            Return sig
        End Function

        Private Shared Function IsWord(t As JetTok, word As String) As Boolean
            Return t.Kind = JetTokKind.Word AndAlso String.Equals(t.Text, word, StringComparison.OrdinalIgnoreCase)
        End Function

        Friend Shared Function Quote(name As String) As String
            Return """" & name.Replace("""", """""") & """"
        End Function

        Private Shared Function Unquote(name As String) As String
            If name.Length >= 2 AndAlso ("""`[".IndexOf(name(0)) >= 0) Then Return name.Substring(1, name.Length - 2)
            Return name
        End Function

        Friend Shared Function Translate(sql As String) As JetStatement
            Dim st As New JetStatement
            Dim toks = Tokenize(If(sql, ""))
            For Each t In toks
                Select Case t.Kind
                    Case JetTokKind.DateLit
                        Dim d As Date
                        If Not TryParseDate(t.Text.Substring(1, t.Text.Length - 2), d) Then Throw New InvalidOperationException("Syntax error in date in query expression '" & t.Text & "'.")
                        t.Kind = JetTokKind.Str
                        t.Text = "'" & FormatDate(d) & "'"
                    Case JetTokKind.Param
                        st.ParameterCount += 1
                        t.Text = "@p" & st.ParameterCount
                    ' Only / is rewritten: Jet's & (string concatenation) and \ (integer division)
                    ' pass through unchanged, where SQLite reads & as bitwise AND and has no \
                    ' operator.
                    Case JetTokKind.Punct
                        ' Jet's / always divides in floating point.
                        If t.Text = "/" Then t.Text = "*1.0/"
                End Select
            Next
            Dim sig = Significant(toks)
            If sig.Count > 0 AndAlso IsWord(toks(sig(0)), "SELECT") Then
                Dim k = 1
                ' Jet's DISTINCTROW is not skipped here, so a TOP after it is left untranslated.
                If k < sig.Count AndAlso (IsWord(toks(sig(k)), "DISTINCT") OrElse IsWord(toks(sig(k)), "ALL")) Then k += 1
                ' Jet's TOP n also returns any rows tied with the nth under ORDER BY; the LIMIT
                ' used here stops at exactly n rows.
                If k + 1 < sig.Count AndAlso IsWord(toks(sig(k)), "TOP") AndAlso IsNumeric(toks(sig(k + 1)).Text) Then
                    Dim limit = toks(sig(k + 1)).Text
                    toks(sig(k)).Text = ""
                    toks(sig(k + 1)).Text = ""
                    Dim last = sig(sig.Count - 1)
                    If toks(last).Text = ";" Then
                        toks(last).Text = " LIMIT " & limit & ";"
                    Else
                        toks(last).Text &= " LIMIT " & limit
                    End If
                End If
            ElseIf sig.Count > 4 AndAlso IsWord(toks(sig(0)), "ALTER") AndAlso IsWord(toks(sig(1)), "TABLE") AndAlso IsWord(toks(sig(3)), "ALTER") Then
                st.AlterTable = Unquote(toks(sig(2)).Text)
                st.AlterColumn = Unquote(toks(sig(If(IsWord(toks(sig(4)), "COLUMN") AndAlso sig.Count > 5, 5, 4))).Text)
            Else
                AddNoCase(toks)
            End If
            st.Sql = String.Concat(toks.Select(Function(t) t.Text))
            Return st
        End Function

        ' Jet compares text without regard to case: every text column of a CREATE TABLE without its
        ' own COLLATE gets COLLATE NOCASE.
        Friend Shared Function AddNoCase(sql As String) As String
            Dim toks = Tokenize(sql)
            AddNoCase(toks)
            Return String.Concat(toks.Select(Function(t) t.Text))
        End Function

        Private Shared Sub AddNoCase(toks As List(Of JetTok))
            Dim sig = Significant(toks)
            For s = 0 To sig.Count - 2
                If Not IsWord(toks(sig(s)), "CREATE") Then Continue For
                Dim k = s + 1
                If IsWord(toks(sig(k)), "TEMP") OrElse IsWord(toks(sig(k)), "TEMPORARY") Then k += 1
                If k >= sig.Count OrElse Not IsWord(toks(sig(k)), "TABLE") Then Continue For
                k += 1
                While k < sig.Count AndAlso (IsWord(toks(sig(k)), "IF") OrElse IsWord(toks(sig(k)), "NOT") OrElse IsWord(toks(sig(k)), "EXISTS"))
                    k += 1
                End While
                k += 1
                If k >= sig.Count OrElse toks(sig(k)).Text <> "(" Then Continue For
                Dim depth = 0
                Dim part As New List(Of Integer)
                For m = k + 1 To sig.Count - 1
                    Dim t = toks(sig(m))
                    If t.Text = "(" Then depth += 1
                    If (t.Text = "," AndAlso depth = 0) OrElse (t.Text = ")" AndAlso depth = 0) Then
                        NoCaseColumn(toks, part)
                        part.Clear()
                        If t.Text = ")" Then Exit For
                        Continue For
                    End If
                    If t.Text = ")" Then depth -= 1
                    part.Add(sig(m))
                Next
            Next
        End Sub

        Private Shared ReadOnly NotTypeWords As String() = {"NOT", "NULL", "PRIMARY", "DEFAULT", "UNIQUE", "CHECK", "REFERENCES", "COLLATE", "CONSTRAINT", "GENERATED", "AS", "AUTOINCREMENT"}

        Private Shared Sub NoCaseColumn(toks As List(Of JetTok), part As List(Of Integer))
            If part.Count < 2 Then Return
            Dim first = toks(part(0))
            For Each w In {"CONSTRAINT", "PRIMARY", "UNIQUE", "CHECK", "FOREIGN"}
                If IsWord(first, w) Then Return
            Next
            Dim typeName = ""
            For m = 1 To part.Count - 1
                Dim t = toks(part(m))
                If t.Kind <> JetTokKind.Word OrElse NotTypeWords.Any(Function(w) IsWord(t, w)) Then Exit For
                typeName &= " " & t.Text
            Next
            If KindOf(typeName) <> JetColKind.Text Then Return
            If part.Any(Function(p) IsWord(toks(p), "COLLATE")) Then Return
            toks(part(part.Count - 1)).Text &= " COLLATE NOCASE"
        End Sub

        ' Jet keeps only whole numbers in an Integer or Long column, a half rounded to even as
        ' ToJetLong does; SQLite keeps a fraction there. Two triggers a table round what an insert or
        ' an update leaves in such a column. They are made anew whenever the schema changes.
        Friend Shared Sub AddLongTriggers(c As Mono.Data.Sqlite.SqliteConnection)
            Dim tables As New List(Of String)
            Using cmd = c.CreateCommand()
                cmd.CommandText = "SELECT name FROM sqlite_master WHERE type='table' AND substr(name,1,7)<>'sqlite_'"
                Using r = cmd.ExecuteReader()
                    While r.Read()
                        tables.Add(r.GetString(0))
                    End While
                End Using
                For Each t In tables
                    Dim cols As New List(Of String)
                    cmd.CommandText = "SELECT name, type FROM pragma_table_info(@t)"
                    cmd.Parameters.Add(New Mono.Data.Sqlite.SqliteParameter("@t", t))
                    Using r = cmd.ExecuteReader()
                        While r.Read()
                            ' The triggers only round; Jet also rejects values beyond a column
                            ' type's range and stores any nonzero Yes/No value as -1, neither of
                            ' which happens here.
                            If KindOf(r.GetString(1)) = JetColKind.Int Then cols.Add(Quote(r.GetString(0)))
                        End While
                    End Using
                    cmd.Parameters.Clear()
                    Dim q = Quote(t)
                    Dim sql = ""
                    For Each e In {"INSERT", "UPDATE"}
                        Dim name = Quote("jet_long_" & e & "_" & t)
                        sql &= "DROP TRIGGER IF EXISTS " & name & ";"
                        If cols.Count > 0 Then sql &= "CREATE TRIGGER " & name & " AFTER " & e & " ON " & q & " WHEN " & String.Join(" OR ", cols.Select(Function(x) "typeof(NEW." & x & ")='real'")) _
                            & " BEGIN UPDATE " & q & " SET " & String.Join(", ", cols.Select(Function(x) x & "=CASE WHEN typeof(" & x & ")<>'real' THEN " & x & " WHEN abs(" & x & "-CAST(" & x & " AS INTEGER))=0.5 THEN CAST(2*round(" & x & "/2.0) AS INTEGER) ELSE CAST(round(" & x & ") AS INTEGER) END")) & " WHERE rowid=NEW.rowid; END;"
                    Next
                    cmd.CommandText = sql
                    cmd.ExecuteNonQuery()
                Next
            End Using
        End Sub

        Private Shared _registered As Boolean

        Friend Shared Sub RegisterFunctions()
            If _registered Then Return
            _registered = True
            Mono.Data.Sqlite.SqliteFunction.RegisterFunction(GetType(JetMidFunction))
            Mono.Data.Sqlite.SqliteFunction.RegisterFunction(GetType(JetDateDiffFunction))
            Mono.Data.Sqlite.SqliteFunction.RegisterFunction(GetType(JetNowFunction))
            Mono.Data.Sqlite.SqliteFunction.RegisterFunction(GetType(JetIsDateFunction))
            Mono.Data.Sqlite.SqliteFunction.RegisterFunction(GetType(JetLikeFunction))
        End Sub

        Friend Shared Function ToDate(v As Object, ByRef d As Date) As Boolean
            If TypeOf v Is String Then Return TryParseDate(DirectCast(v, String), d)
            If TypeOf v Is Long OrElse TypeOf v Is Double Then
                d = Date.FromOADate(Convert.ToDouble(v))
                Return True
            End If
            Return False
        End Function
    End Class

    ' Jet Mid(s, start[, length]); Null in, Null out. Errors return Null (an exception must not
    ' cross SQLite's native callback).
    <Mono.Data.Sqlite.SqliteFunctionAttribute(Name:="mid", Arguments:=-1, FuncType:=Mono.Data.Sqlite.FunctionType.Scalar)>
    Friend NotInheritable Class JetMidFunction
        Inherits Mono.Data.Sqlite.SqliteFunction
        Public Overrides Function Invoke(args() As Object) As Object
            Try
                If args.Length < 2 OrElse args.Any(Function(a) TypeOf a Is DBNull) Then Return DBNull.Value
                Dim s = Convert.ToString(args(0), Globalization.CultureInfo.InvariantCulture)
                ' A start below 1, which Jet reports as an error, gives Null here through the
                ' catch.
                If args.Length > 2 Then Return Strings.Mid(s, CInt(args(1)), CInt(args(2)))
                Return Strings.Mid(s, CInt(args(1)))
            Catch ex As Exception
                Return DBNull.Value
            End Try
        End Function
    End Class

    ' Jet DateDiff(interval, date1, date2), counting boundaries as VBA does; Null for values that are no date.
    <Mono.Data.Sqlite.SqliteFunctionAttribute(Name:="datediff", Arguments:=3, FuncType:=Mono.Data.Sqlite.FunctionType.Scalar)>
    Friend NotInheritable Class JetDateDiffFunction
        Inherits Mono.Data.Sqlite.SqliteFunction
        ''' <summary>
        ''' Jet's DateDiff also takes optional firstdayofweek and firstweekofyear arguments, which
        ''' this three-argument function cannot be called with; an unknown interval gives Null here
        ''' instead of Jet's error.
        ''' </summary>
        Public Overrides Function Invoke(args() As Object) As Object
            Try
                Dim d1, d2 As Date
                If Not JetSql.ToDate(args(1), d1) OrElse Not JetSql.ToDate(args(2), d2) Then Return DBNull.Value
                Return DateAndTime.DateDiff(CStr(args(0)), d1, d2)
            Catch ex As Exception
                Return DBNull.Value
            End Try
        End Function
    End Class

    ' Jet Now(): the local time in the stored date form.
    <Mono.Data.Sqlite.SqliteFunctionAttribute(Name:="now", Arguments:=0, FuncType:=Mono.Data.Sqlite.FunctionType.Scalar)>
    Friend NotInheritable Class JetNowFunction
        Inherits Mono.Data.Sqlite.SqliteFunction
        Public Overrides Function Invoke(args() As Object) As Object
            Return JetSql.FormatDate(Date.Now)
        End Function
    End Class

    ' Jet IsDate(x): True is -1, as in Jet, False 0.
    <Mono.Data.Sqlite.SqliteFunctionAttribute(Name:="isdate", Arguments:=1, FuncType:=Mono.Data.Sqlite.FunctionType.Scalar)>
    Friend NotInheritable Class JetIsDateFunction
        Inherits Mono.Data.Sqlite.SqliteFunction
        Public Overrides Function Invoke(args() As Object) As Object
            Dim d As Date
            Return If(TypeOf args(0) Is String AndAlso JetSql.TryParseDate(DirectCast(args(0), String), d), -1, 0)
        End Function
    End Class

    ' X LIKE Y as Jet: % and _ wildcards, [...] and [!...] classes, case-insensitive for all letters.
    <Mono.Data.Sqlite.SqliteFunctionAttribute(Name:="like", Arguments:=2, FuncType:=Mono.Data.Sqlite.FunctionType.Scalar)>
    Friend NotInheritable Class JetLikeFunction
        Inherits Mono.Data.Sqlite.SqliteFunction
        Private Shared ReadOnly Cache As New Dictionary(Of String, Text.RegularExpressions.Regex)

        Public Overrides Function Invoke(args() As Object) As Object
            Try
                If TypeOf args(0) Is DBNull OrElse TypeOf args(1) Is DBNull Then Return DBNull.Value
                Dim pattern = Convert.ToString(args(0), Globalization.CultureInfo.InvariantCulture)
                Dim value = Convert.ToString(args(1), Globalization.CultureInfo.InvariantCulture)
                Return If(GetRegex(pattern).IsMatch(value), 1, 0)
            Catch ex As Exception
                Return DBNull.Value
            End Try
        End Function

        Private Shared Function GetRegex(pattern As String) As Text.RegularExpressions.Regex
            SyncLock Cache
                Dim rx As Text.RegularExpressions.Regex = Nothing
                If Cache.TryGetValue(pattern, rx) Then Return rx
                Dim sb As New Text.StringBuilder("\A")
                Dim i = 0
                While i < pattern.Length
                    Dim c = pattern(i)
                    Dim close = If(c = "["c, pattern.IndexOf("]"c, i + 1), -1)
                    If c = "%"c Then
                        sb.Append(".*")
                    ElseIf c = "_"c Then
                        sb.Append(".")
                    ElseIf close > i + 1 Then
                        Dim body = pattern.Substring(i + 1, close - i - 1)
                        Dim negate = body.StartsWith("!")
                        If negate Then body = body.Substring(1)
                        sb.Append(If(negate, "[^", "[")).Append(body.Replace("\", "\\").Replace("[", "\[").Replace("^", "\^")).Append("]")
                        i = close
                    Else
                        sb.Append(Text.RegularExpressions.Regex.Escape(c.ToString()))
                    End If
                    i += 1
                End While
                sb.Append("\z")
                rx = New Text.RegularExpressions.Regex(sb.ToString(), Text.RegularExpressions.RegexOptions.IgnoreCase Or Text.RegularExpressions.RegexOptions.CultureInvariant Or Text.RegularExpressions.RegexOptions.Singleline)
                If Cache.Count > 500 Then Cache.Clear()
                Cache(pattern) = rx
                Return rx
            End SyncLock
        End Function
    End Class

End Namespace
