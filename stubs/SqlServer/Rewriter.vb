' Stand-in for SQL Server, used because SQL Server can't be had here.
' T-SQL -> SQLite rewriter: a tokenizer builds a tree (parenthesised groups are nodes), the
' rewriting works on that tree, and the result is printed back as SQLite SQL.

Public Enum NK
    Word   ' identifier, keyword, @param
    QId    ' [quoted] or "quoted" identifier (Text is the bare name)
    Str    ' string literal (Text is the value)
    Num
    Hex    ' 0x... binary literal (Text is the hex digits)
    Op
    Group  ' ( Kids )
    Seq    ' Kids printed without parentheses (CASE ... END)
    Raw    ' printed as it is
End Enum

Public Class Node
    Public Kind As NK
    Public Text As String
    Public Kids As List(Of Node)
    Public Fixed As Boolean

    Public Sub New(k As NK, t As String, Optional kids As List(Of Node) = Nothing)
        Kind = k : Text = t : Me.Kids = kids
    End Sub

    Public Function [Is](w As String) As Boolean
        Return Kind = NK.Word AndAlso String.Equals(Text, w, StringComparison.OrdinalIgnoreCase)
    End Function

    Public Function IsOp(o As String) As Boolean
        Return Kind = NK.Op AndAlso Text = o
    End Function
End Class

''' <summary>A T-SQL error to report to the client.</summary>
Public Class SqlError
    Inherits Exception
    Public Number As Integer, Severity As Integer
    ''' <summary>An error reported just before this one (SQL Server reports e.g. 3241, then 3013).</summary>
    Public First As SqlError
    Public Sub New(number As Integer, message As String, Optional severity As Integer = 16)
        MyBase.New(message)
        Me.Number = number : Me.Severity = severity
    End Sub
End Class

''' <summary>Declared column types of the current database, used to type results and literals.</summary>
Public Class SchemaInfo
    Public Tables As New Dictionary(Of String, List(Of KeyValuePair(Of String, String)))(StringComparer.OrdinalIgnoreCase)
    Private anyCol As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)

    Public Sub Add(table As String, col As String, decl As String)
        If Not Tables.ContainsKey(table) Then Tables(table) = New List(Of KeyValuePair(Of String, String))
        Tables(table).Add(New KeyValuePair(Of String, String)(col, decl))
        Dim old As String = Nothing
        If Not anyCol.TryGetValue(col, old) OrElse (Kind(old) = "" AndAlso Kind(decl) <> "") Then anyCol(col) = decl
    End Sub

    Public Function ColType(table As String, col As String) As String
        Dim cols As List(Of KeyValuePair(Of String, String)) = Nothing
        If table Is Nothing OrElse Not Tables.TryGetValue(table, cols) Then Return Nothing
        For Each c In cols
            If String.Equals(c.Key, col, StringComparison.OrdinalIgnoreCase) Then Return c.Value
        Next
        Return Nothing
    End Function

    Public Function AnyColType(col As String) As String
        Dim d As String = Nothing
        Return If(anyCol.TryGetValue(col, d), d, Nothing)
    End Function

    Public Function Columns(table As String) As List(Of String)
        Dim cols As List(Of KeyValuePair(Of String, String)) = Nothing
        If Not Tables.TryGetValue(table, cols) Then Return New List(Of String)
        Return cols.Select(Function(c) c.Key).ToList()
    End Function
End Class

Public Class Rewriter
    Private Shared ReadOnly Kw As New HashSet(Of String)(StringComparer.OrdinalIgnoreCase) From {
        "SELECT", "FROM", "WHERE", "AND", "OR", "NOT", "AS", "ON", "JOIN", "INNER", "LEFT", "RIGHT", "OUTER", "FULL",
        "CROSS", "WHEN", "THEN", "ELSE", "END", "CASE", "BETWEEN", "LIKE", "IN", "IS", "ORDER", "GROUP", "BY", "HAVING",
        "UNION", "ALL", "DISTINCT", "SET", "VALUES", "INTO", "LIMIT", "TOP", "ASC", "DESC", "EXISTS", "ESCAPE", "COLLATE",
        "OVER", "PARTITION", "UPDATE", "DELETE", "INSERT", "WITH", "EXCEPT", "INTERSECT", "RETURN", "OFFSET", "FETCH",
        "ROWS", "NEXT", "ONLY", "USING", "NULL", "CREATE", "TABLE", "VIEW", "DEFAULT", "PRIMARY", "KEY", "REFERENCES"}
    Private Shared ReadOnly CmpOps As New HashSet(Of String) From {"=", "<>", "!=", "<", ">", "<=", ">=", "!<", "!>"}

    Public Schema As SchemaInfo
    Public DbName As String
    ''' <summary>SQL Server type of each column of the main SELECT (or "" when unknown); Nothing when not known.</summary>
    Public Hints As List(Of String)
    Private aliases As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
    Private tables As New List(Of String)

    Public Sub New(schema As SchemaInfo, dbName As String)
        Me.Schema = schema : Me.DbName = dbName
    End Sub

    ' ---------------- tokenizer ----------------

    Public Shared Function Tokenize(sql As String) As List(Of Node)
        Dim r As New List(Of Node), i = 0, n = sql.Length
        While i < n
            Dim c = sql(i)
            Dim nx = If(i + 1 < n, sql(i + 1), ChrW(0))
            If Char.IsWhiteSpace(c) Then
                i += 1
            ElseIf c = "-"c AndAlso nx = "-"c Then
                While i < n AndAlso sql(i) <> vbLf : i += 1 : End While
            ElseIf c = "/"c AndAlso nx = "*"c Then
                Dim e = sql.IndexOf("*/", i + 2)
                i = If(e < 0, n, e + 2)
            ElseIf c = "'"c OrElse ((c = "N"c OrElse c = "n"c) AndAlso nx = "'"c) Then
                If c <> "'"c Then i += 1
                r.Add(New Node(NK.Str, ReadQuoted(sql, i, "'"c, "'"c)))
            ElseIf c = "["c Then
                r.Add(New Node(NK.QId, ReadQuoted(sql, i, "["c, "]"c)))
            ElseIf c = """"c Then
                r.Add(New Node(NK.QId, ReadQuoted(sql, i, """"c, """"c)))
            ElseIf c = "0"c AndAlso (nx = "x"c OrElse nx = "X"c) Then
                Dim s = i + 2 : i = s
                While i < n AndAlso Uri.IsHexDigit(sql(i)) : i += 1 : End While
                r.Add(New Node(NK.Hex, sql.Substring(s, i - s)))
            ElseIf Char.IsDigit(c) OrElse (c = "."c AndAlso Char.IsDigit(nx)) Then
                Dim s = i
                While i < n AndAlso (Char.IsDigit(sql(i)) OrElse sql(i) = "."c) : i += 1 : End While
                If i < n AndAlso (sql(i) = "e"c OrElse sql(i) = "E"c) AndAlso i + 1 < n AndAlso (Char.IsDigit(sql(i + 1)) OrElse ((sql(i + 1) = "-"c OrElse sql(i + 1) = "+"c) AndAlso i + 2 < n AndAlso Char.IsDigit(sql(i + 2)))) Then
                    i += 2
                    While i < n AndAlso Char.IsDigit(sql(i)) : i += 1 : End While
                End If
                r.Add(New Node(NK.Num, sql.Substring(s, i - s)))
            ElseIf Char.IsLetter(c) OrElse c = "_"c OrElse c = "@"c OrElse c = "#"c Then
                Dim s = i
                While i < n AndAlso (Char.IsLetterOrDigit(sql(i)) OrElse "_@#$".IndexOf(sql(i)) >= 0) : i += 1 : End While
                r.Add(New Node(NK.Word, sql.Substring(s, i - s)))
            Else
                Dim two = If(i + 1 < n, sql.Substring(i, 2), "")
                If two = "<>" OrElse two = "!=" OrElse two = "<=" OrElse two = ">=" OrElse two = "!<" OrElse two = "!>" OrElse two = "||" Then
                    r.Add(New Node(NK.Op, two)) : i += 2
                Else
                    r.Add(New Node(NK.Op, c.ToString())) : i += 1
                End If
            End If
        End While
        Return r
    End Function

    Private Shared Function ReadQuoted(sql As String, ByRef i As Integer, open As Char, close As Char) As String
        Dim sb As New StringBuilder()
        i += 1
        While True
            If i >= sql.Length Then Throw New SqlError(105, "Unclosed quotation mark after the character string '" & sql.Substring(Math.Max(0, sql.Length - 30)) & "'.", 15)
            If sql(i) = close Then
                If i + 1 < sql.Length AndAlso sql(i + 1) = close Then
                    sb.Append(close) : i += 2 : Continue While
                End If
                i += 1 : Exit While
            End If
            sb.Append(sql(i)) : i += 1
        End While
        Return sb.ToString()
    End Function

    ''' <summary>Turns ( ... ) into Group nodes.</summary>
    Public Shared Function Nest(flat As List(Of Node)) As List(Of Node)
        Dim stack As New Stack(Of List(Of Node))
        Dim cur As New List(Of Node)
        For Each t In flat
            If t.IsOp("(") Then
                stack.Push(cur) : cur = New List(Of Node)
            ElseIf t.IsOp(")") Then
                If stack.Count = 0 Then Throw New SqlError(102, "Incorrect syntax near ')'.", 15)
                Dim g As New Node(NK.Group, "", cur)
                cur = stack.Pop() : cur.Add(g)
            Else
                cur.Add(t)
            End If
        Next
        If stack.Count > 0 Then Throw New SqlError(102, "Incorrect syntax near '('.", 15)
        Return cur
    End Function

    Public Shared Function ToSql(list As IEnumerable(Of Node)) As String
        Dim sb As New StringBuilder()
        For Each nd In list
            If sb.Length > 0 Then sb.Append(" "c)
            Select Case nd.Kind
                Case NK.Str : sb.Append("'").Append(nd.Text.Replace("'", "''")).Append("'")
                Case NK.QId : sb.Append("""").Append(nd.Text.Replace("""", """""")).Append("""")
                Case NK.Hex : sb.Append("X'").Append(If(nd.Text.Length Mod 2 = 1, "0", "")).Append(nd.Text).Append("'")
                Case NK.Group : sb.Append("(").Append(ToSql(nd.Kids)).Append(")")
                Case NK.Seq : sb.Append(ToSql(nd.Kids))
                Case Else : sb.Append(nd.Text)
            End Select
        Next
        Return sb.ToString()
    End Function

    Public Shared Function SplitArgs(list As List(Of Node)) As List(Of List(Of Node))
        Dim r As New List(Of List(Of Node)) From {New List(Of Node)}
        For Each nd In list
            If nd.IsOp(",") Then r.Add(New List(Of Node)) Else r.Last().Add(nd)
        Next
        Return r
    End Function

    Private Shared Function JoinArgs(args As IEnumerable(Of List(Of Node))) As List(Of Node)
        Dim r As New List(Of Node)
        For Each a In args
            If r.Count > 0 Then r.Add(New Node(NK.Op, ","))
            r.AddRange(a)
        Next
        Return r
    End Function

    Public Shared Function IsName(nd As Node) As Boolean
        Return nd IsNot Nothing AndAlso (nd.Kind = NK.QId OrElse (nd.Kind = NK.Word AndAlso Not Kw.Contains(nd.Text) AndAlso Not nd.Text.StartsWith("@")))
    End Function

    ' ---------------- splitting a batch into statements ----------------

    Public Shared Function SplitBatch(sql As String) As List(Of List(Of Node))
        Dim all = Nest(Tokenize(sql))
        Dim result As New List(Of List(Of Node)), cur As New List(Of Node)
        For i = 0 To all.Count - 1
            If all(i).IsOp(";") Then
                If cur.Count > 0 Then result.Add(cur)
                cur = New List(Of Node) : Continue For
            End If
            If cur.Count > 0 AndAlso StartsStatement(cur, all, i) Then
                result.Add(cur) : cur = New List(Of Node)
            End If
            cur.Add(all(i))
        Next
        If cur.Count > 0 Then result.Add(cur)
        Return result
    End Function

    Private Shared Function StartsStatement(cur As List(Of Node), all As List(Of Node), i As Integer) As Boolean
        Dim nd = all(i)
        If nd.Kind <> NK.Word Then Return False
        Dim first = cur(0).Text.ToUpperInvariant(), prev = cur.Last()
        Dim has = Function(w As String) cur.Any(Function(x) x.Is(w))
        Dim hasMain = cur.Skip(1).Any(Function(x) x.Is("SELECT") OrElse x.Is("INSERT") OrElse x.Is("UPDATE") OrElse x.Is("DELETE"))
        Select Case nd.Text.ToUpperInvariant()
            Case "SELECT"
                If prev.Is("UNION") OrElse prev.Is("ALL") OrElse prev.Is("EXCEPT") OrElse prev.Is("INTERSECT") Then Return False
                If first = "INSERT" AndAlso Not has("SELECT") AndAlso Not has("VALUES") Then Return False
                If first = "WITH" AndAlso Not hasMain Then Return False
                If (first = "CREATE" OrElse first = "ALTER") AndAlso Not has("SELECT") Then Return False
                Return True
            Case "INSERT", "UPDATE", "DELETE", "MERGE"
                If first = "WITH" AndAlso Not hasMain Then Return False
                Return Not (first = "CREATE" OrElse first = "ALTER" OrElse first = "GRANT" OrElse first = "DENY" OrElse first = "REVOKE")
            Case "SET"
                Return Not ((first = "UPDATE" AndAlso Not has("SET")) OrElse first = "ALTER")
            Case "WITH"
                If i + 2 >= all.Count OrElse all(i + 1).Kind = NK.Group OrElse first = "CREATE" OrElse first = "ALTER" Then Return False
                Return all(i + 2).Is("AS") OrElse all(i + 2).Kind = NK.Group
            Case "DROP"
                Return first <> "ALTER"
            Case "CREATE", "ALTER", "USE", "DECLARE", "PRINT", "EXEC", "EXECUTE", "TRUNCATE", "BACKUP", "RESTORE", "IF",
                 "BEGIN", "COMMIT", "ROLLBACK", "SAVE", "GRANT", "DENY", "REVOKE", "WHILE"
                Return True
            Case Else
                Return False
        End Select
    End Function

    ' ---------------- statement rewriting ----------------

    ''' <summary>Rewrites one T-SQL statement; returns "" for a statement SQLite need not run.</summary>
    Public Function Rewrite(stmt As List(Of Node)) As String
        Common(stmt)
        If stmt.Count = 0 Then Return ""
        Dim verb = stmt(0).Text.ToUpperInvariant()
        Dim second = If(stmt.Count > 1, stmt(1).Text.ToUpperInvariant(), "")
        If verb = "CREATE" AndAlso second = "TABLE" Then Return CreateTable(stmt)
        If verb = "CREATE" AndAlso stmt.Take(4).Any(Function(x) x.Is("INDEX")) Then Return CreateIndex(stmt)
        If verb = "ALTER" AndAlso second = "TABLE" Then Return AlterTable(stmt)
        ' Any ALTER other than ALTER TABLE (view, procedure, database and so on) becomes "" and
        ' changes nothing here, where SQL Server would alter the object.
        If verb = "ALTER" Then Return ""
        If verb = "DELETE" AndAlso Not stmt(1).Is("FROM") Then stmt.Insert(1, New Node(NK.Word, "FROM"))
        If verb = "INSERT" AndAlso Not stmt(1).Is("INTO") Then stmt.Insert(1, New Node(NK.Word, "INTO"))
        ' TRUNCATE TABLE t becomes a plain DELETE, which leaves SQLite's AUTOINCREMENT counter
        ' where it was, so the next identity value goes on from the old highest; SQL Server's
        ' TRUNCATE resets the identity to its seed.
        If verb = "TRUNCATE" Then Return "DELETE FROM " & ToSql(stmt.Skip(2))
        CollectTables(stmt)
        If verb = "INSERT" Then InsertLiterals(stmt)
        Xform(stmt, Nothing)
        If verb = "SELECT" OrElse verb = "WITH" OrElse (verb = "CREATE" AndAlso second = "VIEW") Then SelectList(stmt)
        Return ToSql(stmt)
    End Function

    ''' <summary>dbo. prefixes, catalog views, @@ variables and table hints.</summary>
    Private Sub Common(L As List(Of Node))
        Dim i = 0
        While i < L.Count
            Dim nd = L(i)
            Dim nxt = If(i + 1 < L.Count, L(i + 1), Nothing)
            If nd.Kind = NK.Group Then Common(nd.Kids)
            If (nd.Kind = NK.Word OrElse nd.Kind = NK.QId) AndAlso nxt IsNot Nothing AndAlso nxt.IsOp(".") AndAlso i + 2 < L.Count Then
                Dim low = nd.Text.ToLowerInvariant(), target = L(i + 2).Text.ToLowerInvariant()
                If low = "dbo" Then
                    L.RemoveRange(i, 2) : Continue While
                ElseIf low = "information_schema" OrElse (low = "sys" AndAlso L(i + 2).Kind = NK.Word) Then
                    L.RemoveRange(i, 3)
                    L.Insert(i, New Node(NK.Word, If(low = "sys", "sys_", "INFORMATION_SCHEMA_") & target.ToUpperInvariant()))
                    Continue While
                End If
            End If
            If nd.Kind = NK.Word AndAlso nd.Text.StartsWith("@@") Then
                Select Case nd.Text.ToUpperInvariant()
                    Case "@@IDENTITY" : L(i) = New Node(NK.Raw, "last_insert_rowid()")
                    Case "@@ROWCOUNT" : L(i) = New Node(NK.Raw, "changes()")
                    Case "@@VERSION" : L(i) = New Node(NK.Str, "Microsoft SQL Server (stand-in on SQLite " & SqliteConnection.SQLiteVersion & ")")
                    ' These names give a fixed string whatever the host, and every other @@
                    ' variable (such as @@SPID or @@TRANCOUNT) becomes the number 0 here, where
                    ' SQL Server gives each its own value.
                    Case "@@SERVERNAME", "@@SERVICENAME" : L(i) = New Node(NK.Str, "MSSQLSERVER")
                    Case Else : L(i) = New Node(NK.Num, "0")
                End Select
            End If
            ' table hints: WITH (NOLOCK) or (NOLOCK)
            If nd.Is("WITH") AndAlso nxt IsNot Nothing AndAlso nxt.Kind = NK.Group AndAlso nxt.Kids.Count > 0 AndAlso IsHint(nxt.Kids(0)) Then
                ' Table hints are dropped, so WITH (NOLOCK), (UPDLOCK) and the like have no effect
                ' on locking here, unlike SQL Server.
                L.RemoveRange(i, 2) : Continue While
            End If
            If nd.Kind = NK.Group AndAlso nd.Kids.Count = 1 AndAlso IsHint(nd.Kids(0)) AndAlso i > 0 AndAlso IsName(L(i - 1)) Then
                L.RemoveAt(i) : Continue While
            End If
            i += 1
        End While
    End Sub

    Private Shared Function IsHint(nd As Node) As Boolean
        Return nd.Kind = NK.Word AndAlso {"NOLOCK", "READPAST", "ROWLOCK", "UPDLOCK", "HOLDLOCK", "TABLOCK", "TABLOCKX", "NOWAIT", "READUNCOMMITTED", "READCOMMITTED", "PAGLOCK", "XLOCK"}.Contains(nd.Text.ToUpperInvariant())
    End Function

    ''' <summary>The tables of this level come before those of its subqueries, so a column of the outer query is typed from its own tables first.</summary>
    Private Sub CollectTables(L As List(Of Node))
        For i = 0 To L.Count - 1
            If (L(i).Is("FROM") OrElse L(i).Is("JOIN") OrElse L(i).Is("UPDATE") OrElse L(i).Is("INTO")) Then
                Dim j = i + 1
                Do
                    If j >= L.Count OrElse Not IsName(L(j)) Then Exit Do
                    Dim t = L(j).Text
                    tables.Add(t) : aliases(t) = t
                    j += 1
                    If j < L.Count AndAlso L(j).Is("AS") Then j += 1
                    If j < L.Count AndAlso IsName(L(j)) AndAlso Not L(j).Is("SET") Then aliases(L(j).Text) = t : j += 1
                    If Not L(i).Is("FROM") OrElse j >= L.Count OrElse Not L(j).IsOp(",") Then Exit Do
                    j += 1
                Loop
            End If
        Next
        For Each nd In L
            If nd.Kind = NK.Group Then CollectTables(nd.Kids)
        Next
    End Sub

    Private Function ColDecl(q As String, col As String) As String
        If Schema Is Nothing Then Return Nothing
        If Not String.IsNullOrEmpty(q) Then
            Dim t As String = Nothing
            If Not aliases.TryGetValue(q, t) Then t = q
            Return Schema.ColType(t, col)
        End If
        For Each t In tables
            Dim d = Schema.ColType(t, col)
            If d IsNot Nothing Then Return d
        Next
        Return Schema.AnyColType(col)
    End Function

    ' ---------------- literals ----------------

    ''' <summary>A string literal adapted to the column it is compared with or written to.</summary>
    Private Function FixLiteral(nd As Node, decl As String, isCmp As Boolean, opIsExpr As Boolean) As Node
        Dim s = nd.Text, t = s.Trim()
        Dim r As Node = nd
        Select Case Kind(decl)
            Case "bit"
                Dim b = BitValue(s)
                If b IsNot Nothing Then r = New Node(NK.Num, CStr(b))
            Case "int", "bigint", "decimal", "float"
                If t.ToLowerInvariant() = "true" OrElse t.ToLowerInvariant() = "false" Then
                    r = New Node(NK.Num, CStr(BitValue(t)))
                ElseIf t = "" Then
                    r = New Node(NK.Num, "0")
                ElseIf ToNumber(t) IsNot Nothing AndAlso Not t.StartsWith("+") Then
                    r = New Node(NK.Num, t)
                End If
            Case "datetime"
                Dim d = If(t = "" OrElse IsDateLiteral(t), ParseDate(t), Nothing)
                If d.HasValue Then r = New Node(NK.Str, DateText(d.Value))
            Case ""
                If IsDateLiteral(t) Then
                    Dim d = ParseDate(t)
                    If d.HasValue Then r = New Node(NK.Str, DateText(d.Value))
                ElseIf isCmp AndAlso opIsExpr AndAlso t <> "" AndAlso ToNumber(t) IsNot Nothing AndAlso Not t.StartsWith("+") Then
                    r = New Node(NK.Num, t)
                End If
        End Select
        r.Fixed = True
        Return r
    End Function

    Private Function OperandBack(L As List(Of Node), j As Integer, ByRef isExpr As Boolean) As String
        isExpr = False
        If j >= 0 AndAlso L(j).Is("NOT") Then j -= 1
        If j < 0 Then Return Nothing
        If IsName(L(j)) Then
            If j >= 2 AndAlso L(j - 1).IsOp(".") AndAlso IsName(L(j - 2)) Then Return ColDecl(L(j - 2).Text, L(j).Text)
            Return ColDecl(Nothing, L(j).Text)
        End If
        isExpr = L(j).Kind = NK.Group OrElse L(j).Kind = NK.Num OrElse L(j).Kind = NK.Seq
        Return Nothing
    End Function

    Private Function OperandFwd(L As List(Of Node), j As Integer, ByRef isExpr As Boolean) As String
        isExpr = False
        If j >= L.Count Then Return Nothing
        If IsName(L(j)) Then
            If j + 2 < L.Count AndAlso L(j + 1).IsOp(".") AndAlso IsName(L(j + 2)) Then Return ColDecl(L(j).Text, L(j + 2).Text)
            If j + 1 < L.Count AndAlso L(j + 1).Kind = NK.Group Then isExpr = True : Return Nothing
            Return ColDecl(Nothing, L(j).Text)
        End If
        isExpr = L(j).Kind = NK.Group OrElse L(j).Kind = NK.Num
        Return Nothing
    End Function

    Private Sub FixLiteralAt(L As List(Of Node), i As Integer, inCtx As String)
        Dim isExpr = False, decl As String = Nothing, isCmp = True
        If i > 0 AndAlso L(i - 1).Kind = NK.Op AndAlso CmpOps.Contains(L(i - 1).Text) Then
            decl = OperandBack(L, i - 2, isExpr)
        ElseIf i + 1 < L.Count AndAlso L(i + 1).Kind = NK.Op AndAlso CmpOps.Contains(L(i + 1).Text) Then
            decl = OperandFwd(L, i + 2, isExpr)
        ElseIf i > 0 AndAlso L(i - 1).Is("BETWEEN") Then
            decl = OperandBack(L, i - 2, isExpr)
        ElseIf i > 2 AndAlso L(i - 1).Is("AND") AndAlso L(i - 3).Is("BETWEEN") Then
            decl = OperandBack(L, i - 4, isExpr)
        ElseIf i > 0 AndAlso L(i - 1).Is("LIKE") Then
            Return
        ElseIf inCtx IsNot Nothing AndAlso (i = 0 OrElse L(i - 1).IsOp(",")) AndAlso (i = L.Count - 1 OrElse L(i + 1).IsOp(",")) Then
            decl = inCtx
        Else
            isCmp = False
        End If
        L(i) = FixLiteral(L(i), decl, isCmp, isExpr)
    End Sub

    ''' <summary>INSERT INTO t (cols) VALUES (...) / SELECT ...: literals take the type of their column.</summary>
    Private Sub InsertLiterals(L As List(Of Node))
        If L.Count < 4 OrElse Not IsName(L(2)) Then Return
        Dim table = L(2).Text, i = 3
        Dim cols As List(Of String)
        If L(i).Kind = NK.Group Then
            cols = SplitArgs(L(i).Kids).Select(Function(a) If(a.Count > 0, a.Last().Text, "")).ToList()
            i += 1
        Else
            cols = Schema.Columns(table)
        End If
        If i >= L.Count Then Return
        If L(i).Is("VALUES") Then
            For j = i + 1 To L.Count - 1
                If L(j).Kind = NK.Group Then FixItems(L(j).Kids, 0, table, cols)
            Next
        ElseIf L(i).Is("SELECT") Then
            FixItems(L, i + 1, table, cols)
        End If
    End Sub

    Private Sub FixItems(L As List(Of Node), start As Integer, table As String, cols As List(Of String))
        Dim k = 0, itemStart = start
        For j = start To L.Count
            If j = L.Count OrElse L(j).IsOp(",") OrElse L(j).Is("FROM") OrElse L(j).Is("UNION") OrElse L(j).Is("WHERE") Then
                If j - itemStart = 1 AndAlso L(itemStart).Kind = NK.Str AndAlso k < cols.Count Then
                    L(itemStart) = FixLiteral(L(itemStart), ColDecl(table, cols(k)), False, False)
                End If
                If j = L.Count OrElse Not L(j).IsOp(",") Then Exit For
                k += 1 : itemStart = j + 1
            End If
        Next
    End Sub

    ' ---------------- expressions ----------------

    Private Sub Xform(L As List(Of Node), inCtx As String)
        For i = 0 To L.Count - 1
            If L(i).Kind = NK.Str AndAlso Not L(i).Fixed Then FixLiteralAt(L, i, inCtx)
        Next
        For i = 0 To L.Count - 1
            If L(i).Kind = NK.Group Then
                Dim ctx As String = Nothing, isExpr = False
                If i > 0 AndAlso L(i - 1).Is("IN") Then ctx = OperandBack(L, i - 2, isExpr)
                Xform(L(i).Kids, ctx)
            End If
        Next
        Functions(L)
        Plus(L)
        Divide(L)
        Top(L)
    End Sub

    ''' <summary>a / b with a decimal or float side becomes a * 1.0 / b: SQLite keeps whole decimals as integers
    ''' and would divide them as integers, where SQL Server divides decimals exactly.</summary>
    Private Sub Divide(L As List(Of Node))
        For j = L.Count - 2 To 1 Step -1
            If Not L(j).IsOp("/") OrElse IsArithOp(L(j - 1)) Then Continue For
            Dim s = j, e = j + 1
            While s > 0 AndAlso Not IsBoundary(L(s - 1)) AndAlso Not L(s - 1).IsOp("-") AndAlso Not L(s - 1).IsOp("+")
                s -= 1
            End While
            While e + 1 < L.Count AndAlso Not IsBoundary(L(e + 1)) AndAlso Not (IsArithOp(L(e + 1)) AndAlso Not L(e + 1).IsOp("."))
                e += 1
            End While
            Dim kinds = {TypeOfExpr(L.GetRange(s, j - s)), TypeOfExpr(L.GetRange(j + 1, e - j))}.Select(Function(t) Kind(t))
            If kinds.Contains("decimal") OrElse kinds.Contains("float") Then L.InsertRange(j, {New Node(NK.Op, "*"), New Node(NK.Num, "1.0")})
        Next
    End Sub

    Private Sub Functions(L As List(Of Node))
        Dim i = 0
        While i < L.Count - 1
            Dim w = L(i), g = L(i + 1)
            If w.Kind = NK.Word AndAlso g.Kind = NK.Group AndAlso (Not Kw.Contains(w.Text) OrElse w.Is("LEFT") OrElse w.Is("RIGHT")) AndAlso Not (i > 0 AndAlso L(i - 1).IsOp(".")) Then
                Dim args = SplitArgs(g.Kids)
                Select Case w.Text.ToLowerInvariant()
                    Case "isnull" : w.Text = "ifnull"
                    Case "substring" : w.Text = "substr"
                    Case "left" : w.Text = "T_LEFT"
                    Case "right" : w.Text = "T_RIGHT"
                    Case "ceiling" : w.Text = "ceil"
                    ' SQLite's length counts characters of text, so DATALENGTH of an nvarchar
                    ' gives half of SQL Server's result, which counts bytes at two per character.
                    Case "datalength" : w.Text = "length"
                    Case "ascii" : w.Text = "unicode"
                    Case "nchar" : w.Text = "char"
                    Case "getdate", "getutcdate", "sysdatetime", "current_timestamp"
                        ' GETUTCDATE and SYSDATETIME become the same argument-less GETDATE call,
                        ' so they can give no other value than GETDATE here, while SQL Server
                        ' gives UTC time and a finer fraction for them.
                        w.Text = "GETDATE" : g.Kids.Clear()
                    Case "newid"
                        ' NEWID() gives 32 lowercase hex digits with no hyphens here, where SQL
                        ' Server returns a uniqueidentifier shown as 36 characters in hyphenated
                        ' groups.
                        L(i) = New Node(NK.Raw, "lower(hex(randomblob(16)))") : L.RemoveAt(i + 1)
                    Case "scope_identity", "ident_current"
                        ' The argument group is removed, so IDENT_CURRENT('t') ignores its table
                        ' and both forms give the connection's last inserted rowid, where SQL
                        ' Server's IDENT_CURRENT gives the last identity of that table from any
                        ' session.
                        L(i) = New Node(NK.Raw, "last_insert_rowid()") : L.RemoveAt(i + 1)
                    Case "db_name"
                        ' Any argument of DB_NAME is dropped, so DB_NAME(id) always names the
                        ' current database here, unlike SQL Server, which names the database with
                        ' that id.
                        L(i) = New Node(NK.Str, DbName) : L.RemoveAt(i + 1)
                    Case "year", "month", "day"
                        g.Kids.InsertRange(0, {New Node(NK.Str, w.Text.ToLowerInvariant()), New Node(NK.Op, ",")})
                        w.Text = "DATEPART"
                    Case "datename", "datepart", "dateadd", "datediff"
                        If g.Kids.Count > 0 AndAlso g.Kids(0).Kind = NK.Word Then g.Kids(0) = New Node(NK.Str, g.Kids(0).Text.ToLowerInvariant())
                    Case "convert", "try_convert"
                        If args.Count >= 2 Then
                            Dim style = If(args.Count > 2, args(2), New List(Of Node) From {New Node(NK.Word, "NULL")})
                            MakeConvert(w, g, TypeText(args(0)), args(1), style)
                        End If
                    Case "cast", "try_cast"
                        Dim asAt = g.Kids.FindLastIndex(Function(x) x.Is("AS"))
                        If asAt > 0 Then MakeConvert(w, g, TypeText(g.Kids.Skip(asAt + 1).ToList()), g.Kids.Take(asAt).ToList(), New List(Of Node) From {New Node(NK.Word, "NULL")})
                    Case "concat"
                        w.Kind = NK.Raw : w.Text = ""
                        Dim parts As New List(Of Node)
                        For Each a In args
                            If parts.Count > 0 Then parts.Add(New Node(NK.Op, "||"))
                            parts.Add(New Node(NK.Word, "ifnull"))
                            parts.Add(New Node(NK.Group, "", a.Concat({New Node(NK.Op, ","), New Node(NK.Str, "")}).ToList()))
                        Next
                        g.Kids = parts
                End Select
            End If
            i += 1
        End While
    End Sub

    Private Function TypeText(nodes As List(Of Node)) As String
        Return ToSql(nodes).Replace(" ", "").ToLowerInvariant()
    End Function

    Private Sub MakeConvert(w As Node, g As Node, target As String, expr As List(Of Node), style As List(Of Node))
        Dim src = TypeOfExpr(expr)
        w.Text = "CONVERT_FN"
        g.Kids = JoinArgs({New List(Of Node) From {New Node(NK.Str, target)}, expr, style, New List(Of Node) From {New Node(NK.Str, src)}})
    End Sub

    Private Shared Function IsArithOp(nd As Node) As Boolean
        Return nd.Kind = NK.Op AndAlso "+-*/%&|^~.".Contains(nd.Text) AndAlso nd.Text.Length = 1
    End Function

    Private Shared Function IsBoundary(nd As Node) As Boolean
        If nd.Kind = NK.Op Then Return Not IsArithOp(nd)
        Return nd.Kind = NK.Word AndAlso Kw.Contains(nd.Text) AndAlso Not nd.Is("NULL")
    End Function

    ''' <summary>CASE ... END at this level becomes one Seq node (an operand).</summary>
    Private Shared Sub CollapseCase(L As List(Of Node), start As Integer)
        For i = start To L.Count - 1
            If i >= L.Count Then Exit For
            If L(i).Is("CASE") Then
                Dim depth = 0
                For j = i To L.Count - 1
                    If L(j).Is("CASE") Then depth += 1
                    If L(j).Is("END") Then depth -= 1
                    If depth = 0 Then
                        Dim s As New Node(NK.Seq, "", L.GetRange(i, j - i + 1))
                        L.RemoveRange(i, j - i + 1) : L.Insert(i, s)
                        CollapseCase(s.Kids, 1)
                        Exit For
                    End If
                Next
            End If
        Next
    End Sub

    ''' <summary>Binary + becomes PLUS(a, b) (SQL Server adds numbers and concatenates text); unary + is dropped.</summary>
    Private Sub Plus(L As List(Of Node))
        CollapseCase(L, If(L.Count > 0 AndAlso L(0).Is("CASE"), 1, 0))
        For Each nd In L
            If nd.Kind = NK.Seq Then Plus(nd.Kids)
        Next
        Dim i = 0
        While i < L.Count
            If IsBoundary(L(i)) Then i += 1 : Continue While
            Dim j = i, expectOperand = True, hasPlus = False
            While j < L.Count AndAlso Not IsBoundary(L(j))
                Dim nd = L(j)
                If IsArithOp(nd) Then
                    If nd.Text = "+" AndAlso expectOperand Then L.RemoveAt(j) : Continue While
                    If nd.Text = "+" Then hasPlus = True
                    expectOperand = True
                ElseIf nd.Kind = NK.Group AndAlso Not expectOperand AndAlso j > i AndAlso (L(j - 1).Kind = NK.Word OrElse L(j - 1).Kind = NK.Raw) Then
                    ' arguments of a function call
                Else
                    If Not expectOperand Then Exit While
                    expectOperand = False
                End If
                j += 1
            End While
            If hasPlus Then
                Dim folded = Fold(L.GetRange(i, j - i))
                L.RemoveRange(i, j - i) : L.InsertRange(i, folded)
                j = i + folded.Count
            End If
            i = Math.Max(j, i + 1)
        End While
    End Sub

    ''' <summary>a + b + c - d becomes PLUS(a, b, c) - d (one call per run of +, so long chains stay flat).</summary>
    Private Shared Function Fold(seg As List(Of Node)) As List(Of Node)
        Dim acc As New List(Of Node), term As New List(Of Node), op As Node = Nothing
        Dim plusArgs As New List(Of List(Of Node))
        Dim closePlus = Sub()
                            While plusArgs.Count > 1
                                Dim take = Math.Min(plusArgs.Count, 100)
                                Dim call1 As New List(Of Node) From {New Node(NK.Word, "PLUS"), New Node(NK.Group, "", JoinArgs(plusArgs.Take(take)))}
                                plusArgs.RemoveRange(0, take)
                                If plusArgs.Count = 0 Then acc = call1 : Exit While
                                plusArgs.Insert(0, call1)
                            End While
                            plusArgs.Clear()
                        End Sub
        Dim flush = Sub()
                        If op Is Nothing Then
                            acc.AddRange(term)
                        ElseIf op.Text = "+" Then
                            If plusArgs.Count = 0 Then plusArgs.Add(acc)
                            plusArgs.Add(term)
                        Else
                            closePlus()
                            acc.Add(op) : acc.AddRange(term)
                        End If
                    End Sub
        Dim expectOperand = True
        For Each nd In seg
            If IsArithOp(nd) AndAlso Not expectOperand AndAlso "+-&|^".Contains(nd.Text) Then
                flush() : op = nd : term = New List(Of Node) : expectOperand = True
            Else
                term.Add(nd)
                expectOperand = IsArithOp(nd)
            End If
        Next
        flush()
        closePlus()
        Return acc
    End Function

    ''' <summary>SELECT [DISTINCT] TOP n / TOP (n) -> LIMIT n at the end of that SELECT.</summary>
    Private Sub Top(L As List(Of Node))
        For i = 0 To L.Count - 1
            If i >= L.Count Then Exit For
            If Not L(i).Is("SELECT") Then Continue For
            Dim j = i + 1
            If j < L.Count AndAlso (L(j).Is("DISTINCT") OrElse L(j).Is("ALL")) Then j += 1
            If j + 1 >= L.Count OrElse Not L(j).Is("TOP") Then Continue For
            Dim n = If(L(j + 1).Kind = NK.Group, "(" & ToSql(L(j + 1).Kids) & ")", ToSql({L(j + 1)}))
            L.RemoveRange(j, 2)
            ' PERCENT is dropped, so TOP 10 PERCENT returns at most 10 rows here instead of a
            ' tenth of the rows.
            If j < L.Count AndAlso L(j).Is("PERCENT") Then L.RemoveAt(j)
            ' WITH TIES is dropped, so rows tied with the last one are cut off at n here, where
            ' SQL Server returns them as well.
            If j + 1 < L.Count AndAlso L(j).Is("WITH") AndAlso L(j + 1).Is("TIES") Then L.RemoveRange(j, 2)
            Dim k = i + 1
            While k < L.Count AndAlso Not (L(k).Is("UNION") OrElse L(k).Is("EXCEPT") OrElse L(k).Is("INTERSECT"))
                k += 1
            End While
            Dim limit = {New Node(NK.Word, "LIMIT"), New Node(NK.Raw, n)}
            If k < L.Count Then
                Dim part = L.GetRange(i, k - i) : part.AddRange(limit)
                L.RemoveRange(i, k - i)
                L.InsertRange(i, {New Node(NK.Word, "SELECT"), New Node(NK.Op, "*"), New Node(NK.Word, "FROM"), New Node(NK.Group, "", part)})
            Else
                L.InsertRange(k, limit)
            End If
        Next
    End Sub

    ' ---------------- result columns: names and types ----------------

    ''' <summary>Unnamed expressions get an empty name (as in SQL Server); column types are guessed for Hints.</summary>
    Private Sub SelectList(L As List(Of Node))
        Dim stops = {"FROM", "WHERE", "GROUP", "ORDER", "UNION", "EXCEPT", "INTERSECT", "LIMIT", "HAVING", "INTO", "WINDOW"}
        Dim i = -1
        While i + 1 < L.Count
            i += 1
            If Not L(i).Is("SELECT") Then Continue While
            Dim s = i + 1
            If s < L.Count AndAlso (L(s).Is("DISTINCT") OrElse L(s).Is("ALL")) Then s += 1
            Dim e = s
            While e < L.Count AndAlso Not stops.Any(Function(w) L(e).Is(w))
                e += 1
            End While
            Dim items = SplitArgs(L.GetRange(s, e - s))
            Dim types As New List(Of String), star = False
            Dim out As New List(Of List(Of Node))
            For Each it In items
                Dim expr = it
                Dim named = False
                If HasAlias(it) Then
                    named = True
                    If it.Last().Kind = NK.Str Then it(it.Count - 1) = New Node(NK.QId, it.Last().Text)
                    expr = it.Take(it.Count - If(it(it.Count - 2).Is("AS"), 2, 1)).ToList()
                End If
                Dim bare As Node = Nothing   ' a plain column: named as spelled in the query, as SQL Server does
                If it.Count = 1 AndAlso (IsName(it(0)) OrElse it(0).IsOp("*")) Then named = True : bare = it(0)
                If it.Count = 3 AndAlso IsName(it(0)) AndAlso it(1).IsOp(".") AndAlso (IsName(it(2)) OrElse it(2).IsOp("*")) Then named = True : bare = it(2)
                If it.Count > 0 AndAlso it.Last().IsOp("*") Then
                    Dim expanded = StarTypes(L, e, If(it.Count = 3, it(0).Text, Nothing))
                    If expanded Is Nothing Then star = True Else types.AddRange(expanded)
                Else
                    types.Add(TypeOfExpr(expr))
                End If
                Dim copy = it.ToList()
                If Not named AndAlso it.Count > 0 Then copy.Add(New Node(NK.Word, "AS")) : copy.Add(New Node(NK.QId, ""))
                If bare IsNot Nothing AndAlso IsName(bare) Then copy.Add(New Node(NK.Word, "AS")) : copy.Add(New Node(NK.QId, bare.Text))
                out.Add(copy)
            Next
            L.RemoveRange(s, e - s) : L.InsertRange(s, JoinArgs(out))
            If star Then
                Hints = Nothing : Exit While
            ElseIf Hints Is Nothing Then
                Hints = types
            Else
                For k = 0 To Math.Min(Hints.Count, types.Count) - 1
                    If Hints(k) = "" Then
                        Hints(k) = types(k)
                    ElseIf IsNumericKind(Hints(k)) AndAlso IsNumericKind(types(k)) Then
                        Hints(k) = NumCombine({Hints(k), types(k)})
                    End If
                Next
            End If
        End While
    End Sub

    ''' <summary>Declared types of the columns * (or alias.*) stands for; Nothing when a table is not known.</summary>
    Private Function StarTypes(L As List(Of Node), fromAt As Integer, qualifier As String) As List(Of String)
        Dim names As New List(Of String)
        If qualifier IsNot Nothing Then
            Dim t As String = Nothing
            names.Add(If(aliases.TryGetValue(qualifier, t), t, qualifier))
        ElseIf fromAt < L.Count AndAlso L(fromAt).Is("FROM") Then
            For j = fromAt + 1 To L.Count - 1
                Dim nd = L(j)
                If {"WHERE", "GROUP", "ORDER", "UNION", "EXCEPT", "INTERSECT", "LIMIT", "HAVING"}.Any(Function(w) nd.Is(w)) Then Exit For
                If IsName(L(j)) AndAlso (L(j - 1).Is("FROM") OrElse L(j - 1).Is("JOIN") OrElse L(j - 1).IsOp(",")) Then names.Add(L(j).Text)
                If L(j).Kind = NK.Group AndAlso (L(j - 1).Is("FROM") OrElse L(j - 1).Is("JOIN")) Then Return Nothing
            Next
        End If
        Dim r As New List(Of String)
        For Each n In names
            If Schema Is Nothing OrElse Not Schema.Tables.ContainsKey(n) Then Return Nothing
            r.AddRange(Schema.Tables(n).Select(Function(c) c.Value))
        Next
        Return If(r.Count > 0, r, Nothing)
    End Function

    Private Shared Function HasAlias(it As List(Of Node)) As Boolean
        If it.Count < 2 Then Return False
        Dim last = it.Last(), before = it(it.Count - 2)
        If before.Is("AS") Then Return last.Kind = NK.QId OrElse last.Kind = NK.Str OrElse last.Kind = NK.Word
        If Not IsName(last) Then Return False
        Return IsName(before) OrElse {NK.Group, NK.Str, NK.Num, NK.Seq, NK.Raw, NK.Hex}.Contains(before.Kind)
    End Function

    Private Shared Function IsNumericKind(t As String) As Boolean
        Dim k = Kind(t)
        Return k = "int" OrElse k = "bigint" OrElse k = "decimal" OrElse k = "float"
    End Function

    Private Shared Function NumCombine(types As IEnumerable(Of String)) As String
        Dim kinds = types.Select(Function(t) Kind(t)).ToList()
        If kinds.Any(Function(k) k = "text" OrElse k = "datetime" OrElse k = "binary" OrElse k = "bit") Then Return ""
        If kinds.Contains("float") Then Return "float"
        If kinds.Contains("decimal") Then Return "decimal(38," & types.Select(Function(t) ScaleOf(t)).Max() & ")"
        If kinds.Contains("") Then Return ""
        Return If(kinds.Contains("bigint"), "bigint", "int")
    End Function

    ''' <summary>The SQL Server type of an (already rewritten) expression, or "" when not known.</summary>
    Public Function TypeOfExpr(n As List(Of Node)) As String
        If n.Count = 0 Then Return ""
        If n.Count = 1 Then Return TypeOfNode(n(0))
        If n.Count = 3 AndAlso IsName(n(0)) AndAlso n(1).IsOp(".") AndAlso IsName(n(2)) Then Return If(ColDecl(n(0).Text, n(2).Text), "")
        If n.Count = 2 AndAlso (n(0).Kind = NK.Word OrElse n(0).Kind = NK.Raw) AndAlso n(1).Kind = NK.Group Then Return FuncType(n(0).Text, SplitArgs(n(1).Kids))
        If n(0).IsOp("-") Then Return TypeOfExpr(n.Skip(1).ToList())
        ' arithmetic: split into operands at + - * / %
        Dim operands As New List(Of List(Of Node)) From {New List(Of Node)}
        Dim expectOperand = True
        For Each nd In n
            If IsBoundary(nd) Then Return ""
            If IsArithOp(nd) AndAlso Not nd.IsOp(".") AndAlso Not expectOperand Then
                operands.Add(New List(Of Node)) : expectOperand = True
            Else
                operands.Last().Add(nd)
                expectOperand = IsArithOp(nd)
            End If
        Next
        If operands.Count = 1 Then Return ""
        Return NumCombine(operands.Select(Function(o) TypeOfExpr(o)).ToList())
    End Function

    Private Function TypeOfNode(nd As Node) As String
        Select Case nd.Kind
            Case NK.Str : Return "nvarchar"
            Case NK.Num
                If nd.Text.Contains(".") OrElse nd.Text.ToLowerInvariant().Contains("e") Then
                    Dim p = nd.Text.IndexOf("."c)
                    Return "decimal(38," & If(p < 0, 0, nd.Text.Length - p - 1) & ")"
                End If
                Dim v As Long
                If Long.TryParse(nd.Text, v) AndAlso v <= Integer.MaxValue Then Return "int"
                Return "bigint"
            Case NK.Word, NK.QId
                If IsName(nd) Then Return If(ColDecl(Nothing, nd.Text), "")
                Return ""
            Case NK.Group
                If nd.Kids.Count > 0 AndAlso nd.Kids(0).Is("SELECT") Then
                    Dim e = 1
                    While e < nd.Kids.Count AndAlso Not nd.Kids(e).Is("FROM") AndAlso Not nd.Kids(e).IsOp(",")
                        e += 1
                    End While
                    Dim item = nd.Kids.GetRange(1, e - 1)
                    If item.Count >= 2 AndAlso item(item.Count - 2).Is("AS") Then item = item.Take(item.Count - 2).ToList()
                    Return TypeOfExpr(item)
                End If
                Return TypeOfExpr(nd.Kids)
            Case NK.Seq
                Dim t = nd.Kids.FindIndex(Function(x) x.Is("THEN"))
                If t < 0 Then Return ""
                Dim e = t + 1
                While e < nd.Kids.Count AndAlso Not (nd.Kids(e).Is("WHEN") OrElse nd.Kids(e).Is("ELSE") OrElse nd.Kids(e).Is("END"))
                    e += 1
                End While
                Return TypeOfExpr(nd.Kids.GetRange(t + 1, e - t - 1))
            Case NK.Raw
                Return If(nd.Text.StartsWith("last_insert_rowid"), "decimal(38,0)", "")
            Case Else
                Return ""
        End Select
    End Function

    Private Function FuncType(name As String, args As List(Of List(Of Node))) As String
        Dim a0 = If(args.Count > 0, args(0), New List(Of Node))
        Select Case name.ToLowerInvariant()
            Case "count" : Return "int"
            Case "count_big" : Return "bigint"
            Case "sum", "min", "max", "avg", "abs", "round", "ceil", "floor"
                Dim t = TypeOfExpr(a0)
                Return If(Kind(t) = "bit", "int", t)
            Case "ifnull", "coalesce", "nullif"
                Dim t = TypeOfExpr(a0)
                Return If(t = "" AndAlso args.Count > 1, TypeOfExpr(args(1)), t)
            Case "iif" : Return If(args.Count > 1, TypeOfExpr(args(1)), "")
            Case "convert_fn" : Return If(a0.Count = 1, a0(0).Text, "")
            Case "len", "length", "year", "month", "day", "datepart", "datediff", "charindex", "instr", "unicode", "isnumeric", "isdate"
                Return "int"
            Case "datename", "upper", "lower", "replace", "substr", "t_left", "t_right", "ltrim", "rtrim", "trim", "space", "replicate", "char", "str"
                Return "nvarchar"
            Case "getdate", "dateadd" : Return "datetime"
            Case "plus"
                Dim types = args.Select(Function(x) TypeOfExpr(x)).ToList()
                If types.Any(Function(x) Kind(x) = "text") Then Return "nvarchar"
                Return NumCombine(types)
            Case Else : Return ""
        End Select
    End Function

    ' ---------------- DDL ----------------

    Private Function CreateTable(L As List(Of Node)) As String
        Dim gi = L.FindIndex(Function(x) x.Kind = NK.Group)
        If gi < 0 Then Return ToSql(L)
        Dim items = SplitArgs(L(gi).Kids).Where(Function(x) x.Count > 0).ToList()
        Dim identCol As String = Nothing
        For Each it In items
            If IsName(it(0)) AndAlso it.Any(Function(x) x.Is("IDENTITY")) Then identCol = it(0).Text
        Next
        Dim table = L(gi - 1).Text
        Dim outItems As New List(Of String)
        For Each it In items
            If it(0).Kind = NK.Word AndAlso {"CONSTRAINT", "PRIMARY", "UNIQUE", "FOREIGN", "CHECK", "INDEX"}.Contains(it(0).Text.ToUpperInvariant()) Then
                Dim s = TableConstraint(it, identCol)
                If s <> "" Then outItems.Add(s)
            Else
                outItems.Add(ColumnDef(it, identCol))
            End If
        Next
        Return ToSql(L.Take(gi)) & " (" & String.Join(", ", outItems) & ")"
    End Function

    Private Function TableConstraint(it As List(Of Node), identCol As String) As String
        Dim r As New List(Of Node), i = 0
        While i < it.Count
            Dim nd = it(i)
            If nd.Is("CONSTRAINT") Then
                i += 2 : Continue While
            ElseIf nd.Is("CLUSTERED") OrElse nd.Is("NONCLUSTERED") Then
                i += 1 : Continue While
            ElseIf nd.Is("WITH") AndAlso i + 1 < it.Count AndAlso it(i + 1).Kind = NK.Group Then
                i += 2 : Continue While
            ElseIf nd.Is("ON") AndAlso i + 1 < it.Count AndAlso Not (it(i + 1).Is("DELETE") OrElse it(i + 1).Is("UPDATE")) Then
                i += 2 : Continue While
            ElseIf nd.Is("CHECK") OrElse nd.Is("INDEX") Then
                ' CHECK constraints and inline INDEX items are left out of the table, so the
                ' checks are not enforced and those indexes are not built here.
                Return ""
            End If
            r.Add(nd) : i += 1
        End While
        If r.Count >= 3 AndAlso r(0).Is("PRIMARY") AndAlso identCol IsNot Nothing Then
            Dim cols = SplitArgs(r(2).Kids)
            If cols.Count = 1 AndAlso String.Equals(cols(0)(0).Text, identCol, StringComparison.OrdinalIgnoreCase) Then Return ""
            ' A primary key that is not just the identity column becomes UNIQUE here, because the
            ' identity column has already taken the single SQLite primary key; SQL Server would
            ' keep this one as the primary key.
            r.RemoveAt(0) : r(0) = New Node(NK.Word, "UNIQUE")
        End If
        Return ToSql(r)
    End Function

    Private Function ColumnDef(it As List(Of Node), identCol As String) As String
        Dim name = it(0)
        If it.Count > 1 AndAlso it(1).Is("AS") Then
            Dim expr = it.Skip(2).ToList()
            Xform(expr, Nothing)
            Return ToSql({name}) & " AS " & ToSql(expr)
        End If
        Dim i = 1, typeText = ""
        If i < it.Count AndAlso (it(i).Kind = NK.QId OrElse (it(i).Kind = NK.Word AndAlso Not Kw.Contains(it(i).Text))) Then
            typeText = it(i).Text : i += 1
            If i < it.Count AndAlso it(i).Kind = NK.Group Then
                Dim inner = ToSql(it(i).Kids).Replace(" ", "")
                typeText &= "(" & If(inner.ToLowerInvariant() = "max", "2147483647", inner) & ")"
                i += 1
            End If
        End If
        Dim isIdent = identCol IsNot Nothing AndAlso String.Equals(name.Text, identCol, StringComparison.OrdinalIgnoreCase)
        Dim parts As New List(Of String) From {ToSql({name}), If(isIdent, "INTEGER PRIMARY KEY AUTOINCREMENT", typeText)}
        While i < it.Count
            Dim nd = it(i)
            Dim nxt = If(i + 1 < it.Count, it(i + 1), Nothing)
            If nd.Is("NOT") AndAlso nxt IsNot Nothing AndAlso nxt.Is("FOR") Then
                i += 3   ' NOT FOR REPLICATION
            ElseIf nd.Is("IDENTITY") Then
                ' The seed and increment of IDENTITY(seed, inc) are skipped, so numbering follows
                ' SQLite's AUTOINCREMENT (1, then the highest value used plus 1) whatever the
                ' declaration says.
                i += If(nxt IsNot Nothing AndAlso nxt.Kind = NK.Group, 2, 1)
            ElseIf nd.Is("CONSTRAINT") OrElse nd.Is("COLLATE") Then
                ' A COLLATE clause is dropped together with its collation name, so the declared
                ' collation has no effect here.
                i += 2
            ElseIf nd.Is("PRIMARY") Then
                i += 2
                While i < it.Count AndAlso (it(i).Is("CLUSTERED") OrElse it(i).Is("NONCLUSTERED") OrElse it(i).Is("ASC") OrElse it(i).Is("DESC"))
                    i += 1
                End While
                If Not isIdent Then parts.Add("PRIMARY KEY")
            ElseIf nd.Is("DEFAULT") AndAlso nxt IsNot Nothing Then
                Dim expr As New List(Of Node) From {nxt}
                i += 2
                If (nxt.IsOp("-") OrElse nxt.IsOp("+")) AndAlso i < it.Count Then expr.Add(it(i)) : i += 1
                parts.Add("DEFAULT " & DefaultExpr(expr, typeText))
            ElseIf nd.Is("CHECK") Then
                ' A column CHECK and its condition group are skipped, so the condition is not
                ' enforced here.
                i += 2
            ElseIf nd.Is("FOREIGN") Then
                i += 2
            ElseIf nd.Is("REFERENCES") Then
                parts.Add(ToSql(it.Skip(i))) : i = it.Count
            ElseIf nd.Is("ROWGUIDCOL") OrElse nd.Is("SPARSE") OrElse nd.Is("FILESTREAM") OrElse nd.Is("CLUSTERED") OrElse nd.Is("NONCLUSTERED") Then
                ' These options are dropped without any effect here.
                i += 1
            Else
                parts.Add(ToSql({nd})) : i += 1
            End If
        End While
        ' Every text-kind column gets COLLATE NOCASE, which folds only ASCII letters, so
        ' comparisons ignore case for A to Z but not for other letters, whatever collation the
        ' script named; SQL Server follows the declared or default collation.
        If Kind(typeText) = "text" AndAlso Not isIdent Then parts.Add("COLLATE NOCASE")
        Return String.Join(" ", parts)
    End Function

    Private Function DefaultExpr(expr As List(Of Node), typeText As String) As String
        Dim flat = ToSql(expr).ToLowerInvariant()
        If flat.Contains("getdate") OrElse flat.Contains("getutcdate") OrElse flat.Contains("sysdatetime") OrElse flat.Contains("current_timestamp") Then
            ' Each of these defaults stores local time as text to the whole second, so
            ' GETUTCDATE() defaults are not UTC and no milliseconds are kept, unlike SQL Server.
            Return "(strftime('%Y-%m-%d %H:%M:%S','now','localtime'))"
        End If
        If flat.Contains("newid") Then Return "(lower(hex(randomblob(16))))"
        FixDefaults(expr, typeText)
        Return ToSql(expr)
    End Function

    Private Sub FixDefaults(L As List(Of Node), typeText As String)
        For i = 0 To L.Count - 1
            If L(i).Kind = NK.Str Then L(i) = FixLiteral(L(i), typeText, False, False)
            If L(i).Kind = NK.Group Then FixDefaults(L(i).Kids, typeText)
        Next
    End Sub

    Private Function CreateIndex(L As List(Of Node)) As String
        Dim r As New List(Of Node)
        Dim seenOn = False
        For i = 0 To L.Count - 1
            ' CLUSTERED and NONCLUSTERED are dropped; SQLite indexes have no such choice.
            If L(i).Is("CLUSTERED") OrElse L(i).Is("NONCLUSTERED") Then Continue For
            If L(i).Is("ON") Then seenOn = True
            r.Add(L(i))
            If seenOn AndAlso L(i).Kind = NK.Group Then
                Dim w = L.FindIndex(i, Function(x) x.Is("WHERE"))
                If w > 0 Then r.AddRange(L.Skip(w).TakeWhile(Function(x) Not x.Is("WITH") AndAlso Not x.Is("ON")))
                ' Anything after the column group other than a WHERE filter (INCLUDE columns, WITH
                ' options, ON filegroup) is left out of the SQLite index.
                Exit For
            End If
        Next
        Return ToSql(r)
    End Function

    Private Function AlterTable(L As List(Of Node)) As String
        If L.Count < 5 Then Return ""
        Dim head = "ALTER TABLE " & ToSql({L(2)})
        If L(3).Is("ADD") Then
            ' Constraints and defaults added through ALTER TABLE ... ADD become "" and are not
            ' applied here, where SQL Server would add and enforce them.
            If {"CONSTRAINT", "PRIMARY", "UNIQUE", "FOREIGN", "CHECK", "DEFAULT"}.Contains(L(4).Text.ToUpperInvariant()) AndAlso L(4).Kind = NK.Word Then Return ""
            Dim defs = SplitArgs(L.Skip(4).ToList())
            Return String.Join("; ", defs.Where(Function(d) d.Count > 0).Select(Function(d) head & " ADD COLUMN " & ColumnDef(If(d(0).Is("COLUMN"), d.Skip(1).ToList(), d), Nothing)))
        End If
        If L(3).Is("DROP") AndAlso L(4).Is("COLUMN") Then Return ToSql(L)
        ' Every other ALTER TABLE form, such as ALTER COLUMN or DROP CONSTRAINT, becomes "" and
        ' changes nothing here.
        Return ""
    End Function
End Class
