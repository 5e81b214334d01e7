' Stands in for Jet (Microsoft.Jet.OLEDB.4.0) behind System.Data.OleDb, handing the work to SQLite
' (Mono.Data.Sqlite): turns the Access SQL the program sends into SQLite SQL, converts values the way
' Jet converts them on a Turkish system, and reads results back with Jet's types.
Imports System.Globalization
Imports System.Text.RegularExpressions
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    ''' <summary>Tables and columns of one database file, by the name Jet would match (see Fold).</summary>
    Friend Class JetSchema
        ' folded table name -> canonical table name
        Public ReadOnly Tables As New Dictionary(Of String, String)
        ' folded table name -> folded column name -> {canonical column name, declared type}
        Public ReadOnly Columns As New Dictionary(Of String, Dictionary(Of String, String()))
        Private SchemaVersion As Long

        Private Shared ReadOnly Loaded As New Dictionary(Of String, JetSchema)

        Public Shared Function Load(ByVal con As SqliteConnection, ByVal path As String) As JetSchema
            Dim version As Long
            Using c As New SqliteCommand("PRAGMA schema_version", con)
                version = CLng(c.ExecuteScalar())
            End Using
            SyncLock Loaded
                Dim s As JetSchema = Nothing
                If Loaded.TryGetValue(path, s) AndAlso s.SchemaVersion = version Then Return s
                s = New JetSchema With {.SchemaVersion = version}
                Dim names As New List(Of String)
                Using r = New SqliteCommand("SELECT name FROM sqlite_master WHERE type IN ('table','view')", con).ExecuteReader()
                    While r.Read() : names.Add(r.GetString(0)) : End While
                End Using
                For Each name In names
                    s.Tables(Fold(name)) = name
                    Dim cols As New Dictionary(Of String, String())
                    Using r = New SqliteCommand("PRAGMA table_info([" & name & "])", con).ExecuteReader()
                        While r.Read() : cols(Fold(r.GetString(1))) = {r.GetString(1), r.GetString(2)} : End While
                    End Using
                    s.Columns(Fold(name)) = cols
                Next
                Loaded(path) = s
                Return s
            End SyncLock
        End Function

        ''' <summary>The column's {name, declared type} in the given folded table, or Nothing.</summary>
        Public Function Column(ByVal table As String, ByVal name As String) As String()
            Dim cols As Dictionary(Of String, String()) = Nothing
            Dim c As String() = Nothing
            If name IsNot Nothing AndAlso Columns.TryGetValue(table, cols) AndAlso cols.TryGetValue(Fold(name), c) Then Return c
            Return Nothing
        End Function

        ''' <summary>Names compared the way Jet compares them here: without case, Turkish letters
        ''' included (stokismi = Stokİsmi, AFIS = AFis: i, ı, İ and I are one letter).</summary>
        Public Shared Function Fold(ByVal s As String) As String
            Return s.ToUpper(JetSql.Turkish).Replace("İ"c, "I"c)
        End Function
    End Class

    Friend Enum JetTok
        Space
        Word
        Bracket
        Str
        Num
        Param
        DateLit
        Op
    End Enum

    Friend Class JetToken
        Public Kind As JetTok
        Public Text As String      ' the text that goes to SQLite
        Public Name As String      ' Word/Bracket: the name; Str: the value; DateLit: the date text
        Public Target As String()  ' Param/Str: the {column, declared type} the value is stored in or compared with
    End Class

    ''' <summary>An Access statement as SQLite runs it: the SQL and, for each ? in order, its target column.</summary>
    Friend Class JetStatement
        Public Text As String
        Public ReadOnly Targets As New List(Of String())
    End Class

    Friend NotInheritable Class JetSql
        Public Shared ReadOnly Turkish As New CultureInfo("tr-TR")
        Private Shared ReadOnly IsoDate As New Regex("^\d{4}-\d\d-\d\d \d\d:\d\d:\d\d$")
        Private Shared ReadOnly Keywords As New HashSet(Of String)(("SELECT FROM WHERE AND OR NOT LIKE IN IS NULL AS ON JOIN INNER LEFT RIGHT " &
            "OUTER GROUP ORDER BY HAVING ASC DESC INSERT INTO VALUES UPDATE SET DELETE DISTINCT SUM MAX MIN COUNT").Split(" "c))

        Public Shared Function Tokenize(ByVal sql As String) As List(Of JetToken)
            Dim toks As New List(Of JetToken)
            Dim i As Integer = 0
            While i < sql.Length
                Dim c As Char = sql(i)
                Dim j As Integer = i + 1
                Dim t As New JetToken With {.Kind = JetTok.Op}
                If Char.IsWhiteSpace(c) Then
                    While j < sql.Length AndAlso Char.IsWhiteSpace(sql(j)) : j += 1 : End While
                    t.Kind = JetTok.Space
                ElseIf c = "["c OrElse c = "#"c Then
                    j = sql.IndexOf(If(c = "["c, "]"c, "#"c), i + 1) + 1
                    If j = 0 Then j = sql.Length
                    t.Kind = If(c = "["c, JetTok.Bracket, JetTok.DateLit)
                    t.Name = sql.Substring(i + 1, Math.Max(0, j - i - 2))
                ElseIf c = "'"c Then
                    While j < sql.Length AndAlso (sql(j) <> "'"c OrElse (j + 1 < sql.Length AndAlso sql(j + 1) = "'"c))
                        j += If(sql(j) = "'"c, 2, 1)
                    End While
                    j = Math.Min(j + 1, sql.Length)
                    t.Kind = JetTok.Str
                    t.Name = sql.Substring(i + 1, Math.Max(0, j - i - 2)).Replace("''", "'")
                ElseIf c = "?"c Then
                    t.Kind = JetTok.Param
                ElseIf Char.IsDigit(c) Then
                    While j < sql.Length AndAlso (Char.IsLetterOrDigit(sql(j)) OrElse sql(j) = "."c) : j += 1 : End While
                    t.Kind = JetTok.Num
                ElseIf Char.IsLetter(c) OrElse c = "_"c Then
                    While j < sql.Length AndAlso (Char.IsLetterOrDigit(sql(j)) OrElse sql(j) = "_"c) : j += 1 : End While
                    t.Kind = JetTok.Word
                    t.Name = sql.Substring(i, j - i)
                ElseIf j < sql.Length AndAlso Array.IndexOf({"<>", "<=", ">=", "=>", "=<"}, sql.Substring(i, 2)) >= 0 Then
                    j += 1
                End If
                t.Text = sql.Substring(i, j - i)
                toks.Add(t)
                i = j
            End While
            Return toks
        End Function

        ''' <summary>Access SQL to SQLite SQL.</summary>
        Public Shared Function Translate(ByVal sql As String, ByVal schema As JetSchema) As JetStatement
            Dim all = Tokenize(sql)
            Dim toks = all.FindAll(Function(t) t.Kind <> JetTok.Space)
            ' The tables the statement names, for its unqualified column names.
            Dim used As New List(Of String)
            For Each t In toks
                If (t.Kind = JetTok.Word OrElse t.Kind = JetTok.Bracket) AndAlso schema.Tables.ContainsKey(JetSchema.Fold(t.Name)) Then used.Add(JetSchema.Fold(t.Name))
            Next
            For k As Integer = 0 To toks.Count - 1
                Dim t = toks(k)
                Select Case t.Kind
                    Case JetTok.Word, JetTok.Bracket
                        If t.Kind = JetTok.Word AndAlso Keywords.Contains(JetSchema.Fold(t.Name)) Then Continue For
                        If k > 0 AndAlso JetSchema.Fold(toks(k - 1).Text) = "AS" Then Continue For ' an alias
                        Dim f = JetSchema.Fold(t.Name)
                        Dim col = ColumnAt(toks, k, schema, used)
                        If schema.Tables.ContainsKey(f) AndAlso ((k + 1 < toks.Count AndAlso toks(k + 1).Text = ".") OrElse
                                                                  Not used.Any(Function(u) schema.Column(u, t.Name) IsNot Nothing)) Then
                            t.Text = "[" & schema.Tables(f) & "]"
                        ElseIf col IsNot Nothing Then
                            t.Text = "[" & col(0) & "]"
                        End If
                    Case JetTok.DateLit
                        ' #m/d/yyyy# is a US date whatever the locale.
                        Dim d As Date
                        If Date.TryParse(t.Name, CultureInfo.InvariantCulture, DateTimeStyles.None, d) Then
                            t.Kind = JetTok.Str
                            t.Name = Iso(d)
                            t.Text = "'" & t.Name & "'"
                        End If
                    Case JetTok.Op
                        If t.Text = "=>" Then t.Text = ">="
                        If t.Text = "=<" Then t.Text = "<="
                        ' Jet's / always divides as floating point.
                        If t.Text = "/" Then t.Text = "*1.0/"
                        ' DELETE * FROM
                        If t.Text = "*" AndAlso k = 1 AndAlso JetSchema.Fold(toks(0).Text) = "DELETE" Then t.Text = ""
                End Select
            Next
            If toks.Count > 0 AndAlso JetSchema.Fold(toks(0).Text) = "INSERT" Then InsertTargets(toks, schema)
            ' value compared with or set to a column: col = ?, (((T.col)>=#...#)), [col]='0,00'
            For k As Integer = 1 To toks.Count - 1
                Dim t = toks(k)
                If (t.Kind = JetTok.Param OrElse t.Kind = JetTok.Str) AndAlso t.Target Is Nothing AndAlso toks(k - 1).Kind = JetTok.Op AndAlso
                   Array.IndexOf({"=", "<>", "<", ">", "<=", ">="}, toks(k - 1).Text) >= 0 Then
                    Dim q = k - 2
                    While q > 0 AndAlso toks(q).Text = ")" : q -= 1 : End While
                    If q >= 0 Then t.Target = ColumnAt(toks, q, schema, used)
                End If
            Next
            Dim st As New JetStatement
            For Each t In toks
                If t.Kind = JetTok.Param Then
                    st.Targets.Add(t.Target)
                    t.Text = "@p" & st.Targets.Count
                ElseIf t.Kind = JetTok.Str AndAlso t.Target IsNot Nothing Then
                    Dim v = ToStore(t.Name, t.Target)
                    If TypeOf v Is Double Then t.Text = CDbl(v).ToString("R", CultureInfo.InvariantCulture)
                    If TypeOf v Is String AndAlso CStr(v) <> t.Name Then t.Text = "'" & CStr(v).Replace("'", "''") & "'"
                End If
            Next
            st.Text = String.Concat(all.Select(Function(t) t.Text))
            Return st
        End Function

        ''' <summary>The {column, type} that the name at k is (T.col or col of a table the statement names), or Nothing.</summary>
        Private Shared Function ColumnAt(ByVal toks As List(Of JetToken), ByVal k As Integer, ByVal schema As JetSchema, ByVal used As List(Of String)) As String()
            If toks(k).Kind <> JetTok.Word AndAlso toks(k).Kind <> JetTok.Bracket Then Return Nothing
            If k >= 2 AndAlso toks(k - 1).Text = "." Then Return schema.Column(JetSchema.Fold(If(toks(k - 2).Name, "")), toks(k).Name)
            For Each table In used.Concat(schema.Columns.Keys)
                Dim c = schema.Column(table, toks(k).Name)
                If c IsNot Nothing Then Return c
            Next
            Return Nothing
        End Function

        ''' <summary>INSERT INTO T (a, b) VALUES (?, 'x') / SELECT x, ?: each plain value goes to its column.</summary>
        Private Shared Sub InsertTargets(ByVal toks As List(Of JetToken), ByVal schema As JetSchema)
            Dim k = toks.FindIndex(Function(t) t.Text = "(")
            If k < 3 Then Return
            Dim table = JetSchema.Fold(toks(k - 1).Name)
            Dim cols As New List(Of String())
            k += 1
            While k < toks.Count AndAlso toks(k).Text <> ")"
                If toks(k).Text <> "," Then cols.Add(schema.Column(table, toks(k).Name))
                k += 1
            End While
            k += 1
            If k >= toks.Count Then Return
            Dim values = JetSchema.Fold(toks(k).Text) = "VALUES"
            If values Then k += 1
            Dim depth = 0, item = 0, start = k + 1
            For k = k + 1 To toks.Count
                Dim t = If(k < toks.Count, toks(k), Nothing)
                If t IsNot Nothing AndAlso t.Text = "(" Then depth += 1
                If t IsNot Nothing AndAlso t.Text = ")" Then depth -= 1
                Dim ends = t Is Nothing OrElse (depth = 0 AndAlso t.Text = ",") OrElse (values AndAlso depth < 0) OrElse
                           (Not values AndAlso depth = 0 AndAlso JetSchema.Fold(t.Text) = "FROM")
                If ends Then
                    If k = start + 1 AndAlso item < cols.Count AndAlso (toks(start).Kind = JetTok.Param OrElse toks(start).Kind = JetTok.Str) Then toks(start).Target = cols(item)
                    If t Is Nothing OrElse t.Text <> "," Then Exit For
                    item += 1
                    start = k + 1
                End If
            Next
        End Sub

        Public Shared Function Iso(ByVal d As Date) As String
            Return d.ToString("yyyy-MM-dd HH:mm:ss", CultureInfo.InvariantCulture)
        End Function

        ''' <summary>A date as the program writes and matches it: dd.MM.yyyy, and the time when it has one.</summary>
        Public Shared Function DateText(ByVal d As Date) As String
            Return d.ToString(If(d.TimeOfDay = TimeSpan.Zero, "dd.MM.yyyy", "dd.MM.yyyy HH:mm:ss"), CultureInfo.InvariantCulture)
        End Function

        ''' <summary>The .NET type Jet gives a column of the declared type, or Nothing.</summary>
        Public Shared Function TypeOfDecl(ByVal decl As String) As Type
            Dim d = If(decl, "").ToUpperInvariant()
            If d.Contains("(") Then d = d.Substring(0, d.IndexOf("("c)).Trim()
            Select Case d
                Case "TEXT", "VARCHAR", "CHAR", "MEMO", "LONGTEXT" : Return GetType(String)
                Case "INTEGER", "INT", "LONG", "COUNTER", "AUTOINCREMENT" : Return GetType(Integer)
                Case "DOUBLE", "FLOAT", "REAL", "NUMBER" : Return GetType(Double)
                Case "CURRENCY", "MONEY", "DECIMAL", "NUMERIC" : Return GetType(Decimal)
                Case "DATETIME", "DATE", "TIME" : Return GetType(Date)
                Case "BIT", "YESNO", "BOOLEAN", "LOGICAL" : Return GetType(Boolean)
            End Select
            Return Nothing
        End Function

        ''' <summary>A value as SQLite stores it in (or compares it with) the target column, converted the
        ''' way Jet converts it there: text to number or date with the Turkish formats ("12,50",
        ''' "05.12.2024"), dates as ISO text that sorts and compares as a date, numbers and dates into a
        ''' text column as the program writes them. What does not convert stays as it is.</summary>
        Public Shared Function ToStore(ByVal v As Object, ByVal target As String()) As Object
            If v Is Nothing OrElse IsDBNull(v) Then Return DBNull.Value
            Dim t = If(target Is Nothing, Nothing, TypeOfDecl(target(1)))
            If t Is GetType(String) Then
                If TypeOf v Is Date Then Return DateText(CDate(v))
                Return Convert.ToString(v, CultureInfo.CurrentCulture)
            End If
            If t Is GetType(Date) AndAlso TypeOf v Is String Then
                Dim d As Date
                If Date.TryParse(CStr(v), CultureInfo.CurrentCulture, DateTimeStyles.None, d) Then Return Iso(d)
            ElseIf t IsNot Nothing AndAlso TypeOf v Is String Then
                Dim n As Double
                If Double.TryParse(CStr(v), NumberStyles.Any, CultureInfo.CurrentCulture, n) Then Return n
            End If
            If TypeOf v Is Date Then Return Iso(CDate(v))
            If TypeOf v Is Decimal OrElse TypeOf v Is Single OrElse TypeOf v Is Boolean Then Return CDbl(v)
            Return v
        End Function

        ''' <summary>Reads all rows into a table whose columns have Jet's types: by the declared type
        ''' of the column, else (expressions: Sum, Max, ...) by the values.</summary>
        Public Shared Function ReadTable(ByVal r As SqliteDataReader) As DataTable
            Dim n = r.FieldCount
            Dim rows As New List(Of Object())
            While r.Read()
                Dim v(n - 1) As Object
                For i = 0 To n - 1
                    Try
                        v(i) = r.GetValue(i)
                    Catch ex As FormatException ' a date column holding text that is no date
                        v(i) = DBNull.Value
                    End Try
                Next
                rows.Add(v)
            End While
            Dim table As New DataTable
            For i = 0 To n - 1
                Dim t = TypeOfDecl(r.GetDataTypeName(i))
                If t Is Nothing AndAlso r.GetDataTypeName(i) <> "" Then t = r.GetFieldType(i)
                If t Is Nothing Then t = Infer(rows, i)
                Dim name = r.GetName(i)
                Dim k = 1
                While table.Columns.Contains(name)
                    name = r.GetName(i) & k
                    k += 1
                End While
                table.Columns.Add(name, t)
            Next
            For Each v In rows
                For i = 0 To n - 1
                    Dim t = table.Columns(i).DataType
                    If IsDBNull(v(i)) OrElse t Is GetType(Object) OrElse v(i).GetType() Is t Then Continue For
                    If t Is GetType(Date) Then
                        v(i) = Date.ParseExact(CStr(v(i)), "yyyy-MM-dd HH:mm:ss", CultureInfo.InvariantCulture)
                    Else
                        v(i) = Convert.ChangeType(v(i), t, CultureInfo.CurrentCulture)
                    End If
                Next
                table.Rows.Add(v)
            Next
            Return table
        End Function

        Private Shared Function Infer(ByVal rows As List(Of Object()), ByVal i As Integer) As Type
            Dim seen As New HashSet(Of Type)
            Dim dates = True
            For Each v In rows
                If IsDBNull(v(i)) Then Continue For
                seen.Add(v(i).GetType())
                If Not (TypeOf v(i) Is String AndAlso IsoDate.IsMatch(CStr(v(i)))) Then dates = False
            Next
            If seen.Count = 0 Then Return GetType(Object)
            If dates Then Return GetType(Date)
            If seen.Contains(GetType(String)) Then Return GetType(String)
            If seen.Contains(GetType(Double)) Then Return GetType(Double)
            If seen.Count = 1 AndAlso seen.Contains(GetType(Long)) AndAlso
               rows.All(Function(v) IsDBNull(v(i)) OrElse Math.Abs(CLng(v(i))) <= Integer.MaxValue) Then Return GetType(Integer)
            Return seen.First()
        End Function

        ''' <summary>A value as Jet's LIKE sees it: a date as dd.MM.yyyy, a number in the Turkish format.</summary>
        Public Shared Function LikeText(ByVal v As Object) As String
            If TypeOf v Is String AndAlso IsoDate.IsMatch(CStr(v)) Then
                Return DateText(Date.ParseExact(CStr(v), "yyyy-MM-dd HH:mm:ss", CultureInfo.InvariantCulture))
            End If
            Return Convert.ToString(v, CultureInfo.CurrentCulture)
        End Function
    End Class

    ''' <summary>Jet's LIKE: % and _ wildcards, without regard to case (Turkish letters included),
    ''' dates matched as dd.MM.yyyy. SQLite calls like(pattern, value) for "value LIKE pattern".</summary>
    <SqliteFunction(Name:="like", Arguments:=2, FuncType:=FunctionType.Scalar)>
    Friend Class JetLike
        Inherits SqliteFunction

        Public Overrides Function Invoke(ByVal args() As Object) As Object
            If IsDBNull(args(0)) OrElse IsDBNull(args(1)) Then Return DBNull.Value
            Dim pattern = "^" & Regex.Escape(JetSchema.Fold(JetSql.LikeText(args(0)))).Replace("%", ".*").Replace("_", ".") & "$"
            Return If(Regex.IsMatch(JetSchema.Fold(JetSql.LikeText(args(1))), pattern, RegexOptions.Singleline), 1, 0)
        End Function
    End Class

    ''' <summary>Text columns are declared COLLATE NOCASE: here NOCASE compares the way Jet compares
    ''' text on a Turkish system (=, ORDER BY, GROUP BY, joins): without case, in Turkish order.</summary>
    <SqliteFunction(Name:="NOCASE", FuncType:=FunctionType.Collation)>
    Friend Class JetNoCase
        Inherits SqliteFunction

        Public Overrides Function Compare(ByVal param1 As String, ByVal param2 As String) As Integer
            Return String.Compare(JetSchema.Fold(param1), JetSchema.Fold(param2), JetSql.Turkish, CompareOptions.None)
        End Function
    End Class

End Namespace
