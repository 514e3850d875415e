' Part of the SQL Server stand-in: turns the T-SQL the suite sends into SQLite statements.
Imports System.Text

Namespace SqlServer

    Friend Enum TokenKind
        Word
        Quoted
        Text
        Number
        Param
        Symbol
    End Enum

    Friend Class Token
        Public Kind As TokenKind
        Public Text As String

        Public Sub New(ByVal kind As TokenKind, ByVal text As String)
            Me.Kind = kind
            Me.Text = text
        End Sub

        Public Function Is_(ByVal ParamArray words As String()) As Boolean
            If Kind <> TokenKind.Word AndAlso Kind <> TokenKind.Symbol Then Return False
            For Each w As String In words
                If String.Equals(Text, w, StringComparison.OrdinalIgnoreCase) Then Return True
            Next
            Return False
        End Function

        Public Overrides Function ToString() As String
            Return Text
        End Function
    End Class

    ''' <summary>
    ''' T-SQL to SQLite, for what the suite sends: TOP n, [names], N'...', + on strings, ISNULL, CONVERT, CAST,
    ''' LEN, LEFT/RIGHT/SUBSTRING, DATEDIFF/DATEADD, GETDATE, dbo., master.dbo.sysdatabases and the CREATE
    ''' TABLE/INDEX forms of a schema script (types, IDENTITY, ON [PRIMARY], CLUSTERED, WITH (...)).
    ''' </summary>
    Friend Class Translator

        Private Shared ReadOnly TypeNames As String() = {"int", "bigint", "smallint", "tinyint", "bit", "nvarchar", "varchar", "nchar", "char",
            "ntext", "text", "datetime", "datetime2", "smalldatetime", "date", "time", "image", "varbinary", "binary", "float", "real",
            "decimal", "numeric", "money", "smallmoney", "uniqueidentifier", "xml", "sysname", "timestamp"}
        Private Shared ReadOnly SplitWords As String() = {"CREATE", "ALTER", "DROP", "INSERT", "UPDATE", "DELETE", "USE", "BACKUP", "PRINT"}
        Private Shared ReadOnly StringFunctions As String() = {"SUBSTR", "T_LEFT", "T_RIGHT", "LTRIM", "RTRIM", "UPPER", "LOWER", "REPLACE", "TRIM"}

        ''' <summary>Answers whether a column of that name is declared as text in the database.</summary>
        Public IsTextColumn As Func(Of String, Boolean) = Function(name) False
        ''' <summary>The database names this server holds (for master.dbo.sysdatabases).</summary>
        Public DatabaseNames As Func(Of IEnumerable(Of String)) = Function() New String() {}

        ' ---- tokens ----

        Public Shared Function Tokenize(ByVal sql As String) As List(Of Token)
            Dim list As New List(Of Token)
            Dim i As Integer = 0
            Dim n As Integer = sql.Length
            While i < n
                Dim c As Char = sql(i)
                If Char.IsWhiteSpace(c) Then
                    i += 1
                ElseIf c = "-"c AndAlso i + 1 < n AndAlso sql(i + 1) = "-"c Then
                    While i < n AndAlso sql(i) <> vbLf
                        i += 1
                    End While
                ElseIf c = "/"c AndAlso i + 1 < n AndAlso sql(i + 1) = "*"c Then
                    Dim e As Integer = sql.IndexOf("*/", i + 2, StringComparison.Ordinal)
                    i = If(e < 0, n, e + 2)
                ElseIf c = "'"c OrElse ((c = "N"c OrElse c = "n"c) AndAlso i + 1 < n AndAlso sql(i + 1) = "'"c) Then
                    If c <> "'"c Then i += 1
                    Dim sb As New StringBuilder("'")
                    i += 1
                    While i < n
                        If sql(i) = "'"c Then
                            If i + 1 < n AndAlso sql(i + 1) = "'"c Then
                                sb.Append("''")
                                i += 2
                                Continue While
                            End If
                            Exit While
                        End If
                        sb.Append(sql(i))
                        i += 1
                    End While
                    i += 1
                    list.Add(New Token(TokenKind.Text, sb.Append("'"c).ToString()))
                ElseIf c = "["c Then
                    Dim sb As New StringBuilder
                    i += 1
                    While i < n
                        If sql(i) = "]"c Then
                            If i + 1 < n AndAlso sql(i + 1) = "]"c Then
                                sb.Append("]"c)
                                i += 2
                                Continue While
                            End If
                            Exit While
                        End If
                        sb.Append(sql(i))
                        i += 1
                    End While
                    i += 1
                    list.Add(New Token(TokenKind.Quoted, sb.ToString()))
                ElseIf c = """"c Then
                    ' A double-quoted name ends at its next double quote. SQL Server reads a
                    ' doubled "" inside such a name as one quote character, but here it ends the
                    ' name early.
                    Dim e As Integer = sql.IndexOf(""""c, i + 1)
                    If e < 0 Then e = n
                    list.Add(New Token(TokenKind.Quoted, sql.Substring(i + 1, e - i - 1)))
                    i = e + 1
                ElseIf c = "0"c AndAlso i + 1 < n AndAlso (sql(i + 1) = "x"c OrElse sql(i + 1) = "X"c) Then
                    Dim s As Integer = i + 2
                    i = s
                    While i < n AndAlso Uri.IsHexDigit(sql(i))
                        i += 1
                    End While
                    list.Add(New Token(TokenKind.Number, "x'" & sql.Substring(s, i - s) & "'"))
                ElseIf Char.IsDigit(c) OrElse (c = "."c AndAlso i + 1 < n AndAlso Char.IsDigit(sql(i + 1))) Then
                    Dim s As Integer = i
                    While i < n AndAlso (Char.IsDigit(sql(i)) OrElse sql(i) = "."c)
                        i += 1
                    End While
                    If i < n AndAlso (sql(i) = "e"c OrElse sql(i) = "E"c) AndAlso i + 1 < n AndAlso (Char.IsDigit(sql(i + 1)) OrElse sql(i + 1) = "-"c OrElse sql(i + 1) = "+"c) Then
                        i += 2
                        While i < n AndAlso Char.IsDigit(sql(i))
                            i += 1
                        End While
                    End If
                    list.Add(New Token(TokenKind.Number, sql.Substring(s, i - s)))
                ElseIf c = "?"c Then
                    list.Add(New Token(TokenKind.Param, "?"))
                    i += 1
                ElseIf c = "@"c AndAlso i + 1 < n AndAlso sql(i + 1) <> "@"c Then
                    Dim s As Integer = i
                    i += 1
                    While i < n AndAlso IsWordChar(sql(i))
                        i += 1
                    End While
                    list.Add(New Token(TokenKind.Param, sql.Substring(s, i - s)))
                ElseIf IsWordChar(c) OrElse c = "@"c Then
                    Dim s As Integer = i
                    i += 1
                    While i < n AndAlso (IsWordChar(sql(i)) OrElse sql(i) = "@"c)
                        i += 1
                    End While
                    list.Add(New Token(TokenKind.Word, sql.Substring(s, i - s)))
                Else
                    Dim two As String = If(i + 1 < n, sql.Substring(i, 2), "")
                    If two = "<>" OrElse two = "!=" OrElse two = ">=" OrElse two = "<=" OrElse two = "||" Then
                        list.Add(New Token(TokenKind.Symbol, two))
                        i += 2
                    Else
                        list.Add(New Token(TokenKind.Symbol, c.ToString()))
                        i += 1
                    End If
                End If
            End While
            Return list
        End Function

        Private Shared Function IsWordChar(ByVal c As Char) As Boolean
            Return Char.IsLetterOrDigit(c) OrElse c = "_"c OrElse c = "#"c OrElse c = "$"c
        End Function

        ''' <summary>
        ''' Splits a batch into statements: at ';' and, as T-SQL needs no separator, before a statement keyword
        ''' at the outer level (not where it is part of a trigger or a foreign key).
        ''' </summary>
        Public Shared Function SplitStatements(ByVal tokens As List(Of Token)) As List(Of List(Of Token))
            Dim result As New List(Of List(Of Token))
            Dim current As New List(Of Token)
            Dim depth As Integer = 0
            Dim blocks As Integer = 0
            For i As Integer = 0 To tokens.Count - 1
                Dim t As Token = tokens(i)
                If t.Is_("(") Then depth += 1
                If t.Is_(")") Then depth -= 1
                If t.Is_("CASE") OrElse (t.Is_("BEGIN") AndAlso Not (i + 1 < tokens.Count AndAlso tokens(i + 1).Is_("TRAN", "TRANSACTION"))) Then blocks += 1
                If t.Is_("END") AndAlso blocks > 0 Then blocks -= 1
                If depth = 0 AndAlso blocks = 0 Then
                    If t.Is_(";") Then
                        If current.Count > 0 Then result.Add(current)
                        current = New List(Of Token)
                        Continue For
                    End If
                    If current.Count > 0 AndAlso t.Kind = TokenKind.Word AndAlso t.Is_(SplitWords) Then
                        Dim prev As Token = current(current.Count - 1)
                        Dim starts As Boolean = Not prev.Is_("ON", "OF", "FOR", "AFTER", "BEFORE", "INSTEAD", ",", "(")
                        If current(0).Is_("ALTER") AndAlso t.Is_("DROP") Then starts = False
                        If starts Then
                            result.Add(current)
                            current = New List(Of Token)
                        End If
                    End If
                End If
                current.Add(t)
            Next
            If current.Count > 0 Then result.Add(current)
            Return result
        End Function

        ''' <summary>Columns of the last query translated that CONVERT or CAST to a date (SQLite gives them as text).</summary>
        Public DateColumns As New HashSet(Of Integer)

        ''' <summary>The statement as SQLite text.</summary>
        Public Function Translate(ByVal statement As List(Of Token)) As String
            Dim t As New List(Of Token)(statement)
            Names(t)
            DateColumns = DateItems(t)
            Dim view As String = ViewTriggers(t)
            Functions(t)
            Comparisons(t)
            Top(t)
            NestedJoins(t)
            OrderByOutputNames(t)
            Concatenation(t)
            If t.Count > 1 AndAlso t(0).Is_("CREATE", "ALTER") Then Definition(t)
            Return Join(t) & view
        End Function

        Private Shared ReadOnly DateTypes As String() = {"datetime", "smalldatetime", "date", "datetime2"}

        ''' <summary>The positions in the SELECT list of CONVERT(date type, ...) and CAST(... AS date type); none when it holds *.</summary>
        Private Shared Function DateItems(ByVal t As List(Of Token)) As HashSet(Of Integer)
            Dim found As New HashSet(Of Integer)
            If t.Count = 0 OrElse Not t(0).Is_("SELECT") Then Return found
            Dim start As Integer = 1
            While start < t.Count AndAlso t(start).Is_("DISTINCT", "ALL")
                start += 1
            End While
            If start < t.Count AndAlso t(start).Is_("TOP") Then
                start += 1
                If start < t.Count AndAlso t(start).Is_("(") Then start = Matching(t, start)
                start += 1
                If start < t.Count AndAlso t(start).Is_("PERCENT") Then start += 1
            End If
            Dim item As Integer = 0
            Dim depth As Integer = 0
            For j As Integer = start To t.Count
                Dim k As Token = If(j < t.Count, t(j), New Token(TokenKind.Word, "FROM"))
                If k.Is_("(") Then depth += 1
                If k.Is_(")") Then depth -= 1
                If depth <> 0 Then Continue For
                If k.Is_("*") AndAlso (j = start OrElse t(j - 1).Is_(",", ".")) Then Return New HashSet(Of Integer)
                If k.Is_(",", "FROM") Then
                    If start + 2 < j AndAlso t(start + 1).Is_("(") Then
                        Dim typeName As String = ""
                        If t(start).Is_("CONVERT") Then typeName = t(start + 2).Text
                        If t(start).Is_("CAST") Then
                            Dim close As Integer = Matching(t, start + 1)
                            If close - 1 > start AndAlso t(close - 2).Is_("AS") Then typeName = t(close - 1).Text
                        End If
                        If DateTypes.Contains(typeName.ToLowerInvariant()) OrElse t(start).Is_("DATEADD", "GETDATE") Then found.Add(item)
                    End If
                    If k.Is_("FROM") Then Exit For
                    item += 1
                    start = j + 1
                End If
            Next
            Return found
        End Function

        '''
        ''' A view over one table takes DELETE, UPDATE and INSERT in SQL Server; SQLite needs INSTEAD OF triggers for
        ''' that. They are made for CREATE VIEW v AS SELECT columns FROM table [WHERE ...]; else none.
        '''
        Private Shared Function ViewTriggers(ByVal t As List(Of Token)) As String
            If t.Count < 6 OrElse Not t(0).Is_("CREATE") OrElse Not t(1).Is_("VIEW") OrElse Not t(3).Is_("AS") OrElse Not t(4).Is_("SELECT") Then Return ""
            Dim view As String = t(2).Text
            Dim from As Integer = t.FindIndex(Function(k) k.Is_("FROM"))
            If from < 0 OrElse from + 1 >= t.Count Then Return ""
            If from + 2 < t.Count AndAlso Not t(from + 2).Is_("WHERE") Then Return ""
            If t.Skip(from).Any(Function(k) k.Is_("JOIN", "GROUP", "UNION", "(", ",")) Then Return ""
            Dim table As String = t(from + 1).Text
            Dim columns As New List(Of String)
            Dim names As New List(Of String)
            Dim item As New List(Of Token)
            For j As Integer = 5 To from
                If j < from AndAlso Not t(j).Is_(",") Then
                    item.Add(t(j))
                    Continue For
                End If
                ' column | table.column, with an alias or none
                Dim alias_ As String = Nothing
                If item.Count >= 2 AndAlso item(item.Count - 2).Is_("AS") Then
                    alias_ = item(item.Count - 1).Text
                    item.RemoveRange(item.Count - 2, 2)
                End If
                If item.Count = 3 AndAlso item(1).Is_(".") Then item.RemoveRange(0, 2)
                If item.Count = 2 AndAlso alias_ Is Nothing Then
                    alias_ = item(1).Text
                    item.RemoveAt(1)
                End If
                If item.Count <> 1 OrElse (item(0).Kind <> TokenKind.Word AndAlso item(0).Kind <> TokenKind.Quoted) OrElse item(0).Is_("DISTINCT", "TOP", "*") Then Return ""
                columns.Add(QuoteName(item(0).Text))
                names.Add(QuoteName(If(alias_, item(0).Text)))
                item.Clear()
            Next
            Dim match As String = String.Join(" AND ", columns.Select(Function(c, i) c & " IS OLD." & names(i)))
            ' The insert trigger writes NEW of every listed column, and NEW of a column the INSERT
            ' left out is NULL. The table's DEFAULT for that column is therefore bypassed. SQL
            ' Server fills an omitted column of an updatable view with its default.
            Return ";" & vbLf & "CREATE TRIGGER " & QuoteName(view & "_delete") & " INSTEAD OF DELETE ON " & QuoteName(view) & " BEGIN DELETE FROM " & QuoteName(table) & " WHERE " & match & "; END;" & vbLf &
                "CREATE TRIGGER " & QuoteName(view & "_update") & " INSTEAD OF UPDATE ON " & QuoteName(view) & " BEGIN UPDATE " & QuoteName(table) & " SET " &
                String.Join(", ", columns.Select(Function(c, i) c & " = NEW." & names(i))) & " WHERE " & match & "; END;" & vbLf &
                "CREATE TRIGGER " & QuoteName(view & "_insert") & " INSTEAD OF INSERT ON " & QuoteName(view) & " BEGIN INSERT INTO " & QuoteName(table) & " (" & String.Join(", ", columns) &
                ") VALUES (" & String.Join(", ", names.Select(Function(n) "NEW." & n)) & "); END"
        End Function

        ''' <summary>
        ''' T-SQL lets a join's right side be a join itself, its ON later (A JOIN B JOIN C ON c1 ON c2); SQLite needs
        ''' that side in parentheses: A JOIN (B JOIN C ON c1) ON c2. Each ON closes the nearest open JOIN of its level.
        ''' </summary>
        Private Shared Sub NestedJoins(ByVal t As List(Of Token))
            If t.Count = 0 OrElse Not t.Any(Function(k) k.Is_("SELECT")) Then Return
            Dim open As New Stack(Of List(Of Integer))
            open.Push(New List(Of Integer))
            Dim wraps As New List(Of Tuple(Of Integer, Integer))
            For i As Integer = 0 To t.Count - 1
                Dim k As Token = t(i)
                If k.Is_("(") Then
                    open.Push(New List(Of Integer))
                ElseIf k.Is_(")") Then
                    If open.Count > 1 Then open.Pop()
                ElseIf k.Is_("WHERE", "GROUP", "ORDER", "HAVING", "UNION", "SELECT") Then
                    open.Peek().Clear()
                ElseIf k.Is_("JOIN") AndAlso Not (i > 0 AndAlso t(i - 1).Is_("CROSS")) Then
                    open.Peek().Add(i)
                ElseIf k.Is_("ON") AndAlso open.Peek().Count > 0 Then
                    Dim joins As List(Of Integer) = open.Peek()
                    Dim j As Integer = joins(joins.Count - 1)
                    joins.RemoveAt(joins.Count - 1)
                    ' Joins of this level between the JOIN and its ON make its right side a join.
                    If Enumerable.Range(j + 1, i - j - 1).Any(Function(m) t(m).Is_("JOIN") AndAlso Depth(t, j, m) = 0) Then wraps.Add(Tuple.Create(j + 1, i))
                End If
            Next
            ' Inserted from the end, so that each position still holds.
            For Each mark As Tuple(Of Integer, String) In wraps.Select(Function(w) Tuple.Create(w.Item1, "(")).Concat(wraps.Select(Function(w) Tuple.Create(w.Item2, ")"))).OrderByDescending(Function(x) x.Item1)
                t.Insert(mark.Item1, New Token(TokenKind.Symbol, mark.Item2))
            Next
        End Sub

        ''' <summary>
        ''' ORDER BY name takes the SELECT list's column of that name first, as SQL Server does; SQLite looks in the joined
        ''' tables first, where two may hold the name (ambiguous). A name that a listed table.column stands for gets its table.
        ''' </summary>
        Private Shared Sub OrderByOutputNames(ByVal t As List(Of Token))
            If t.Count = 0 OrElse Not t(0).Is_("SELECT") Then Return
            Dim from As Integer = FindAtDepth(t, 0, "FROM")
            Dim order As Integer = FindAtDepth(t, 0, "ORDER")
            If from < 0 OrElse order < 0 OrElse order + 2 >= t.Count Then Return
            Dim tables As New Dictionary(Of String, Token)(StringComparer.OrdinalIgnoreCase)
            Dim start As Integer = If(t(1).Is_("DISTINCT", "ALL"), 2, 1)
            Dim depth As Integer = 0
            For j As Integer = start To from
                If t(j).Is_("(") Then depth += 1
                If t(j).Is_(")") Then depth -= 1
                If depth <> 0 OrElse Not (j = from OrElse t(j).Is_(",")) Then Continue For
                If j - start = 3 AndAlso t(start + 1).Is_(".") AndAlso t(start + 2).Kind <> TokenKind.Symbol Then tables(t(start + 2).Text) = t(start)
                start = j + 1
            Next
            Dim i As Integer = order + 2
            While i < t.Count
                If t(i).Kind <> TokenKind.Symbol AndAlso t(i - 1).Is_(",", "BY") AndAlso (i + 1 = t.Count OrElse t(i + 1).Is_(",", "ASC", "DESC")) AndAlso tables.ContainsKey(t(i).Text) Then
                    t.InsertRange(i, {New Token(tables(t(i).Text).Kind, tables(t(i).Text).Text), New Token(TokenKind.Symbol, ".")})
                    i += 2
                End If
                i += 1
            End While
        End Sub

        ''' <summary>The parenthesis depth at position m, counted from position j.</summary>
        Private Shared Function Depth(ByVal t As List(Of Token), ByVal j As Integer, ByVal m As Integer) As Integer
            Dim d As Integer = 0
            For x As Integer = j To m - 1
                If t(x).Is_("(") Then d += 1
                If t(x).Is_(")") Then d -= 1
            Next
            Return d
        End Function

        Private Shared Function QuoteName(ByVal name As String) As String
            Return """" & name.Replace("""", """""") & """"
        End Function

        Public Shared Function Join(ByVal t As List(Of Token)) As String
            Dim sb As New StringBuilder
            For Each k As Token In t
                If sb.Length > 0 Then sb.Append(" "c)
                If k.Kind = TokenKind.Quoted Then
                    sb.Append(""""c).Append(k.Text.Replace("""", """""")).Append(""""c)
                Else
                    sb.Append(k.Text)
                End If
            Next
            Return sb.ToString()
        End Function

        ' ---- passes ----

        ''' <summary>[type] becomes a plain type name, dbo. goes, master.dbo.sysdatabases lists the database files.</summary>
        Private Sub Names(ByVal t As List(Of Token))
            Dim i As Integer = 0
            While i < t.Count
                Dim k As Token = t(i)
                If k.Kind = TokenKind.Quoted AndAlso TypeNames.Contains(k.Text.ToLowerInvariant()) Then
                    k.Kind = TokenKind.Word
                End If
                If (k.Kind = TokenKind.Word OrElse k.Kind = TokenKind.Quoted) AndAlso String.Equals(k.Text, "dbo", StringComparison.OrdinalIgnoreCase) AndAlso i + 1 < t.Count AndAlso t(i + 1).Is_(".") Then
                    t.RemoveRange(i, 2)
                    Continue While
                End If
                If (k.Kind = TokenKind.Word OrElse k.Kind = TokenKind.Quoted) AndAlso String.Equals(k.Text, "master", StringComparison.OrdinalIgnoreCase) AndAlso i + 1 < t.Count AndAlso t(i + 1).Is_(".") Then
                    Dim j As Integer = i + 1
                    While j < t.Count AndAlso (t(j).Is_(".") OrElse String.Equals(t(j).Text, "dbo", StringComparison.OrdinalIgnoreCase))
                        j += 1
                    End While
                    If j < t.Count AndAlso t(j).Is_("sysdatabases") Then
                        t.RemoveRange(i, j - i + 1)
                        ' These rows stand in for master.dbo.sysdatabases with a name column only.
                        ' SQL Server's view also has dbid, crdate and other columns, and lists
                        ' master, tempdb, model and msdb. Those appear here only if DatabaseNames
                        ' returns them.
                        Dim rows As New List(Of String)
                        For Each name As String In DatabaseNames()
                            rows.Add("SELECT '" & name.Replace("'", "''") & "' AS name")
                        Next
                        If rows.Count = 0 Then rows.Add("SELECT NULL AS name WHERE 0")
                        t.Insert(i, New Token(TokenKind.Symbol, "(" & String.Join(" UNION ALL ", rows) & ")"))
                    End If
                End If
                i += 1
            End While
        End Sub

        ''' <summary>T-SQL functions: renamed, or handed to the functions the stand-in adds to SQLite.</summary>
        Private Sub Functions(ByVal t As List(Of Token))
            Dim i As Integer = -1
            While i + 1 < t.Count
                i += 1
                Dim k As Token = t(i)
                If k.Kind <> TokenKind.Word Then Continue While
                Dim call_ As Boolean = i + 1 < t.Count AndAlso t(i + 1).Is_("(")
                ' @@IDENTITY and SCOPE_IDENTITY() both become last_insert_rowid(), so they give
                ' the same value. In SQL Server, @@IDENTITY would report an identity value made by
                ' a trigger's insert, while SCOPE_IDENTITY would not.
                If k.Is_("@@IDENTITY") Then
                    k.Text = "last_insert_rowid()"
                ElseIf Not call_ Then
                    Continue While
                ElseIf k.Is_("ISNULL") Then
                    k.Text = "IFNULL"
                ElseIf k.Is_("SUBSTRING") Then
                    k.Text = "SUBSTR"
                ElseIf k.Is_("LEFT", "RIGHT") Then
                    k.Text = "T_" & k.Text.ToUpperInvariant()
                ElseIf k.Is_("GETDATE") AndAlso i + 2 < t.Count AndAlso t(i + 2).Is_(")") Then
                    ' SQLite's datetime() gives text to whole seconds, such as 2000-01-01
                    ' 12:30:45. SQL Server's GETDATE returns a datetime with fractions of a
                    ' second.
                    k.Text = "datetime('now','localtime')"
                    t.RemoveRange(i + 1, 2)
                ElseIf k.Is_("SCOPE_IDENTITY") AndAlso i + 2 < t.Count AndAlso t(i + 2).Is_(")") Then
                    k.Text = "last_insert_rowid()"
                    t.RemoveRange(i + 1, 2)
                ElseIf k.Is_("DATEDIFF", "DATEADD") AndAlso i + 2 < t.Count Then
                    k.Text = "T_" & k.Text.ToUpperInvariant()
                    t(i + 2) = New Token(TokenKind.Text, "'" & t(i + 2).Text.ToLowerInvariant() & "'")
                ElseIf k.Is_("CONVERT") Then
                    ' CONVERT(type, value[, style]) -> T_CONVERT('type', value[, style])
                    Dim comma As Integer = FindAtDepth(t, i + 2, ",")
                    If comma < 0 Then Continue While
                    Dim typeName As String = TypeText(t, i + 2, comma)
                    t.RemoveRange(i + 2, comma - (i + 2))
                    t.Insert(i + 2, New Token(TokenKind.Text, "'" & typeName & "'"))
                    k.Text = "T_CONVERT"
                ElseIf k.Is_("CAST") Then
                    ' CAST(value AS type) -> T_CONVERT('type', value)
                    Dim close As Integer = Matching(t, i + 1)
                    Dim asAt As Integer = -1
                    Dim depth As Integer = 0
                    For j As Integer = i + 2 To close - 1
                        If t(j).Is_("(") Then depth += 1
                        If t(j).Is_(")") Then depth -= 1
                        If depth = 0 AndAlso t(j).Is_("AS") Then asAt = j
                    Next
                    If asAt < 0 Then Continue While
                    Dim typeName As String = TypeText(t, asAt + 1, close)
                    t.RemoveRange(asAt, close - asAt)
                    t.Insert(i + 2, New Token(TokenKind.Text, "'" & typeName & "'"))
                    t.Insert(i + 3, New Token(TokenKind.Symbol, ","))
                    k.Text = "T_CONVERT"
                End If
            End While
        End Sub

        Private Shared Function TypeText(ByVal t As List(Of Token), ByVal from As Integer, ByVal upTo As Integer) As String
            Dim sb As New StringBuilder
            For j As Integer = from To upTo - 1
                sb.Append(t(j).Text)
            Next
            Return sb.ToString().ToLowerInvariant().Replace("'", "")
        End Function

        ''' <summary>
        ''' A text column compared with a number is converted to the number's type, as SQL Server does ('' is 0);
        ''' SQLite would compare them as text. The assignments of an UPDATE's SET stay.
        ''' </summary>
        Private Sub Comparisons(ByVal t As List(Of Token))
            Dim depth As Integer = 0
            Dim inSet As Boolean = False
            Dim i As Integer = 0
            While i < t.Count - 1
                i += 1
                If t(i).Is_("(") Then depth += 1
                If t(i).Is_(")") Then depth -= 1
                If depth = 0 AndAlso t(i).Is_("SET", "WHERE", "FROM") Then inSet = t(i).Is_("SET") AndAlso t(0).Is_("UPDATE")
                If (inSet AndAlso depth = 0) OrElse t(i).Kind <> TokenKind.Symbol OrElse Not t(i).Is_("=", "<>", "!=", "<", ">", "<=", ">=") Then Continue While
                Dim first, last, number As Integer
                If IsNumber(t(i + 1)) Then
                    number = i + 1
                    last = i - 1
                    first = If(last >= 2 AndAlso t(last - 1).Is_("."), last - 2, last)
                ElseIf IsNumber(t(i - 1)) Then
                    number = i - 1
                    first = i + 1
                    last = If(first + 2 < t.Count AndAlso t(first + 1).Is_("."), first + 2, first)
                Else
                    Continue While
                End If
                If (t(last).Kind <> TokenKind.Word AndAlso t(last).Kind <> TokenKind.Quoted) OrElse Not IsTextColumn(t(last).Text) Then Continue While
                Dim typeName As String = If(t(number).Text.Contains("."), "'float'", "'int'")
                t.Insert(last + 1, New Token(TokenKind.Symbol, ")"))
                t.InsertRange(first, {New Token(TokenKind.Word, "T_CONVERT"), New Token(TokenKind.Symbol, "("), New Token(TokenKind.Text, typeName), New Token(TokenKind.Symbol, ",")})
                If number > i Then i += 5
            End While
        End Sub

        Private Shared Function IsNumber(ByVal k As Token) As Boolean
            Return k.Kind = TokenKind.Number AndAlso Not k.Text.StartsWith("x'")
        End Function

        ''' <summary>SELECT [DISTINCT] TOP n ... becomes SELECT [DISTINCT] ... LIMIT n at the end of that query.</summary>
        Private Sub Top(ByVal t As List(Of Token))
            Dim i As Integer = 0
            While i < t.Count
                If t(i).Is_("TOP") AndAlso i > 0 AndAlso (t(i - 1).Is_("SELECT") OrElse (i > 1 AndAlso t(i - 1).Is_("DISTINCT", "ALL") AndAlso t(i - 2).Is_("SELECT"))) Then
                    Dim count As New List(Of Token)
                    Dim e As Integer
                    If i + 1 < t.Count AndAlso t(i + 1).Is_("(") Then
                        e = Matching(t, i + 1)
                        count.AddRange(t.GetRange(i + 2, e - i - 2))
                    Else
                        e = i + 1
                        count.Add(t(e))
                    End If
                    t.RemoveRange(i, e - i + 1)
                    ' PERCENT is dropped and its number is kept as a row count. SELECT TOP 10
                    ' PERCENT on 500 rows gives 10 rows here, where SQL Server gives 50.
                    If i < t.Count AndAlso t(i).Is_("PERCENT") Then t.RemoveAt(i)
                    ' the end of this query: where its parenthesis closes, or the end of the statement
                    Dim depth As Integer = 0
                    Dim j As Integer = i
                    While j < t.Count
                        If t(j).Is_("(") Then depth += 1
                        If t(j).Is_(")") Then
                            If depth = 0 Then Exit While
                            depth -= 1
                        End If
                        j += 1
                    End While
                    t.Insert(j, New Token(TokenKind.Word, "LIMIT " & Join(count)))
                End If
                i += 1
            End While
        End Sub

        ''' <summary>+ between strings (a string literal, a text column or a string function) becomes ||.</summary>
        Private Sub Concatenation(ByVal t As List(Of Token))
            For i As Integer = 1 To t.Count - 2
                If t(i).Kind = TokenKind.Symbol AndAlso t(i).Text = "+" Then
                    If LeftIsString(t, i - 1) OrElse RightIsString(t, i + 1) Then t(i).Text = "||"
                End If
            Next
        End Sub

        Private Function LeftIsString(ByVal t As List(Of Token), ByVal i As Integer) As Boolean
            Dim k As Token = t(i)
            If k.Kind = TokenKind.Text Then Return True
            If k.Kind = TokenKind.Word OrElse k.Kind = TokenKind.Quoted Then Return IsTextColumn(k.Text)
            If k.Is_(")") Then
                Dim open As Integer = MatchingBack(t, i)
                If open < 0 Then Return False
                If open = 0 OrElse t(open - 1).Kind <> TokenKind.Word Then Return RightIsString(t, open + 1)
                Return IsStringCall(t, open - 1)
            End If
            Return False
        End Function

        Private Function RightIsString(ByVal t As List(Of Token), ByVal i As Integer) As Boolean
            If i >= t.Count Then Return False
            Dim k As Token = t(i)
            If k.Kind = TokenKind.Text Then Return True
            If k.Is_("(") Then Return RightIsString(t, i + 1)
            If k.Kind = TokenKind.Word AndAlso i + 1 < t.Count AndAlso t(i + 1).Is_("(") Then Return IsStringCall(t, i)
            If (k.Kind = TokenKind.Word OrElse k.Kind = TokenKind.Quoted) AndAlso i + 2 < t.Count AndAlso t(i + 1).Is_(".") Then Return RightIsString(t, i + 2)
            If k.Kind = TokenKind.Word OrElse k.Kind = TokenKind.Quoted Then Return IsTextColumn(k.Text)
            Return False
        End Function

        Private Function IsStringCall(ByVal t As List(Of Token), ByVal nameAt As Integer) As Boolean
            Dim name As Token = t(nameAt)
            If name.Is_(StringFunctions) Then Return True
            If name.Is_("T_CONVERT") AndAlso nameAt + 2 < t.Count Then
                Dim typeName As String = t(nameAt + 2).Text
                Return typeName.Contains("char") OrElse typeName.Contains("text")
            End If
            If name.Is_("IFNULL", "COALESCE") Then Return RightIsString(t, nameAt + 2)
            Return False
        End Function

        ''' <summary>
        ''' CREATE TABLE / CREATE INDEX / ALTER TABLE: T-SQL storage options go, an IDENTITY column becomes
        ''' INTEGER PRIMARY KEY AUTOINCREMENT (another primary key of that table becomes UNIQUE), (MAX) goes, and
        ''' text columns compare without regard to case, as under SQL Server's default collation.
        ''' </summary>
        Private Sub Definition(ByVal t As List(Of Token))
            Dim i As Integer = 0
            While i < t.Count
                If t(i).Is_("CLUSTERED", "NONCLUSTERED") Then
                    t.RemoveAt(i)
                    Continue While
                End If
                If t(i).Is_("ON", "TEXTIMAGE_ON") AndAlso i + 1 < t.Count AndAlso t(i + 1).Text.Equals("PRIMARY", StringComparison.OrdinalIgnoreCase) Then
                    t.RemoveRange(i, 2)
                    Continue While
                End If
                If t(i).Is_("WITH") AndAlso i + 1 < t.Count AndAlso t(i + 1).Is_("(") Then
                    t.RemoveRange(i, Matching(t, i + 1) - i + 1)
                    Continue While
                End If
                If t(i).Is_("(") AndAlso i + 2 < t.Count AndAlso t(i + 1).Is_("MAX") AndAlso t(i + 2).Is_(")") Then
                    t.RemoveRange(i, 3)
                    Continue While
                End If
                i += 1
            End While
            If Not (t(1).Is_("TABLE") AndAlso t(0).Is_("CREATE")) Then Return

            Dim open As Integer = t.FindIndex(Function(k) k.Is_("("))
            If open < 0 Then Return
            Dim close As Integer = Matching(t, open)
            ' the column definitions and table constraints, at the first level inside the parenthesis
            Dim parts As New List(Of List(Of Token))
            Dim part As New List(Of Token)
            Dim depth As Integer = 0
            For j As Integer = open + 1 To close - 1
                If t(j).Is_("(") Then depth += 1
                If t(j).Is_(")") Then depth -= 1
                If depth = 0 AndAlso t(j).Is_(",") Then
                    parts.Add(part)
                    part = New List(Of Token)
                Else
                    part.Add(t(j))
                End If
            Next
            parts.Add(part)
            Dim identity As Boolean = parts.Any(Function(p) p.Any(Function(k) k.Is_("IDENTITY")))
            For Each p As List(Of Token) In parts
                If p.Count < 2 Then Continue For
                If p(0).Is_("CONSTRAINT", "PRIMARY", "UNIQUE", "FOREIGN", "CHECK") Then
                    Dim pk As Integer = p.FindIndex(Function(k) k.Is_("PRIMARY"))
                    ' Because the identity column becomes the SQLite primary key, the table's own
                    ' PRIMARY KEY constraint is reduced to UNIQUE. In SQL Server that constraint's
                    ' columns stay the primary key even when the table has an identity column
                    ' elsewhere.
                    If identity AndAlso pk >= 0 AndAlso pk + 1 < p.Count AndAlso p(pk + 1).Is_("KEY") Then
                        p(pk) = New Token(TokenKind.Word, "UNIQUE")
                        p.RemoveAt(pk + 1)
                    End If
                    Continue For
                End If
                Dim typeName As String = p(1).Text.ToLowerInvariant()
                Dim afterType As Integer = 2
                ' A length such as nvarchar(50) stays in the declaration, but SQLite does not
                ' enforce it. Storing 60 characters succeeds here, where SQL Server raises a
                ' truncation error.
                If afterType < p.Count AndAlso p(afterType).Is_("(") Then afterType = Matching(p, afterType) + 1
                Dim id As Integer = p.FindIndex(Function(k) k.Is_("IDENTITY"))
                ' The seed and increment of IDENTITY(seed, increment) are dropped along with it,
                ' and numbering follows SQLite's AUTOINCREMENT from 1 by 1. IDENTITY(1000, 10)
                ' gives 1, 2, 3 here, where SQL Server gives 1000, 1010, 1020.
                If id >= 0 Then
                    Dim e As Integer = id
                    If id + 1 < p.Count AndAlso p(id + 1).Is_("(") Then e = Matching(p, id + 1)
                    p.RemoveRange(id, e - id + 1)
                    Dim pk As Integer = p.FindIndex(Function(k) k.Is_("PRIMARY"))
                    If pk >= 0 Then p.RemoveRange(pk, 2)
                    p.RemoveRange(1, afterType - 1)
                    p.Insert(1, New Token(TokenKind.Word, "INTEGER"))
                    p.Add(New Token(TokenKind.Word, "PRIMARY KEY AUTOINCREMENT"))
                ElseIf typeName.Contains("char") OrElse typeName.Contains("text") OrElse typeName = "sysname" OrElse typeName = "xml" Then
                    Dim collate As Integer = p.FindIndex(Function(k) k.Is_("COLLATE"))
                    If collate >= 0 Then
                        ' Any collation named, even a case-sensitive one such as
                        ' Latin1_General_CS_AS, becomes NOCASE, so 'a' = 'A' holds here where SQL
                        ' Server would say false. SQLite's NOCASE folds only the ASCII letters A
                        ' to Z. So 'é' = 'É' is false here, while SQL Server's case-insensitive
                        ' collations make it true.
                        p(collate + 1) = New Token(TokenKind.Word, "NOCASE")
                    Else
                        p.Insert(afterType, New Token(TokenKind.Word, "COLLATE NOCASE"))
                    End If
                End If
                ' DEFAULT getdate() needs parentheses in SQLite
                Dim def As Integer = p.FindIndex(Function(k) k.Is_("DEFAULT"))
                If def >= 0 AndAlso def + 1 < p.Count AndAlso Not p(def + 1).Is_("(") AndAlso p(def + 1).Text.EndsWith(")") Then
                    p(def + 1) = New Token(TokenKind.Word, "(" & p(def + 1).Text & ")")
                End If
            Next
            Dim body As New List(Of Token)
            For Each p As List(Of Token) In parts
                If body.Count > 0 Then body.Add(New Token(TokenKind.Symbol, ","))
                body.AddRange(p)
            Next
            t.RemoveRange(open + 1, close - open - 1)
            t.InsertRange(open + 1, body)
        End Sub

        ' ---- helpers ----

        ''' <summary>Index of the parenthesis that closes the one at open.</summary>
        Public Shared Function Matching(ByVal t As List(Of Token), ByVal open As Integer) As Integer
            Dim depth As Integer = 0
            For j As Integer = open To t.Count - 1
                If t(j).Is_("(") Then depth += 1
                If t(j).Is_(")") Then
                    depth -= 1
                    If depth = 0 Then Return j
                End If
            Next
            Return t.Count - 1
        End Function

        Private Shared Function MatchingBack(ByVal t As List(Of Token), ByVal close As Integer) As Integer
            Dim depth As Integer = 0
            For j As Integer = close To 0 Step -1
                If t(j).Is_(")") Then depth += 1
                If t(j).Is_("(") Then
                    depth -= 1
                    If depth = 0 Then Return j
                End If
            Next
            Return -1
        End Function

        ''' <summary>Index of symbol at the first level from start (inside one pair of parentheses), or -1.</summary>
        Private Shared Function FindAtDepth(ByVal t As List(Of Token), ByVal start As Integer, ByVal symbol As String) As Integer
            Dim depth As Integer = 0
            For j As Integer = start To t.Count - 1
                If t(j).Is_("(") Then depth += 1
                If t(j).Is_(")") Then
                    If depth = 0 Then Return -1
                    depth -= 1
                End If
                If depth = 0 AndAlso t(j).Is_(symbol) Then Return j
            Next
            Return -1
        End Function

    End Class

End Namespace
