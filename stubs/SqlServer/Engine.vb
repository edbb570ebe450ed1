' Stand-in for SQL Server, used because SQL Server can't be had here.
' Sessions: one SQLite connection per client connection; runs T-SQL batches statement by statement
' and types the results as SQL Server would.

''' <summary>The few sqlite3 calls used directly: Mono.Data.Sqlite converts values by declared type, we need them raw.</summary>
Friend Module Native
    Declare Function sqlite3_prepare16_v2 Lib "sqlite3" (db As IntPtr, sql As IntPtr, nBytes As Integer, ByRef stmt As IntPtr, ByRef tail As IntPtr) As Integer
    Declare Function sqlite3_step Lib "sqlite3" (stmt As IntPtr) As Integer
    Declare Function sqlite3_finalize Lib "sqlite3" (stmt As IntPtr) As Integer
    Declare Function sqlite3_column_count Lib "sqlite3" (stmt As IntPtr) As Integer
    Declare Function sqlite3_column_name16 Lib "sqlite3" (stmt As IntPtr, i As Integer) As IntPtr
    Declare Function sqlite3_column_decltype16 Lib "sqlite3" (stmt As IntPtr, i As Integer) As IntPtr
    Declare Function sqlite3_column_type Lib "sqlite3" (stmt As IntPtr, i As Integer) As Integer
    Declare Function sqlite3_column_int64 Lib "sqlite3" (stmt As IntPtr, i As Integer) As Long
    Declare Function sqlite3_column_double Lib "sqlite3" (stmt As IntPtr, i As Integer) As Double
    Declare Function sqlite3_column_text16 Lib "sqlite3" (stmt As IntPtr, i As Integer) As IntPtr
    Declare Function sqlite3_column_bytes16 Lib "sqlite3" (stmt As IntPtr, i As Integer) As Integer
    Declare Function sqlite3_column_blob Lib "sqlite3" (stmt As IntPtr, i As Integer) As IntPtr
    Declare Function sqlite3_column_bytes Lib "sqlite3" (stmt As IntPtr, i As Integer) As Integer
    Declare Function sqlite3_bind_parameter_count Lib "sqlite3" (stmt As IntPtr) As Integer
    Declare Function sqlite3_bind_parameter_name Lib "sqlite3" (stmt As IntPtr, i As Integer) As IntPtr
    Declare Function sqlite3_bind_int64 Lib "sqlite3" (stmt As IntPtr, i As Integer, v As Long) As Integer
    Declare Function sqlite3_bind_double Lib "sqlite3" (stmt As IntPtr, i As Integer, v As Double) As Integer
    <DllImport("sqlite3", CallingConvention:=CallingConvention.Cdecl)>
    Function sqlite3_bind_text16(stmt As IntPtr, i As Integer, <MarshalAs(UnmanagedType.LPWStr)> v As String, n As Integer, destructor As IntPtr) As Integer
    End Function
    Declare Function sqlite3_bind_blob Lib "sqlite3" (stmt As IntPtr, i As Integer, v As Byte(), n As Integer, destructor As IntPtr) As Integer
    Declare Function sqlite3_bind_zeroblob Lib "sqlite3" (stmt As IntPtr, i As Integer, n As Integer) As Integer
    Declare Function sqlite3_bind_null Lib "sqlite3" (stmt As IntPtr, i As Integer) As Integer
    Declare Function sqlite3_changes Lib "sqlite3" (db As IntPtr) As Integer
    Declare Function sqlite3_errmsg16 Lib "sqlite3" (db As IntPtr) As IntPtr
    Declare Function sqlite3_backup_init Lib "sqlite3" (dest As IntPtr, destName As String, src As IntPtr, srcName As String) As IntPtr
    Declare Function sqlite3_backup_step Lib "sqlite3" (backup As IntPtr, pages As Integer) As Integer
    Declare Function sqlite3_backup_finish Lib "sqlite3" (backup As IntPtr) As Integer
End Module

Public Class Param
    Public Name As String
    Public Value As Object
End Class

Public Class Column
    Public Name As String
    ''' <summary>int, bit, decimal, float, datetime, binary or text.</summary>
    Public Kind As String
    Public Size As Integer = 4
    Public Scale As Integer
    Public Max As Boolean
End Class

''' <summary>What one statement produced: rows, a row count, an error or an environment change.</summary>
Public Class Result
    Public Columns As List(Of Column)
    Public Rows As List(Of Object())
    Public Count As Long = -1
    Public CurCmd As Integer
    Public Err As SqlError
    Public NewDb As String, OldDb As String
    ''' <summary>ENVCHANGE type for a transaction: 8 begin, 9 commit, 10 rollback (0: none).</summary>
    Public Tran As Integer
End Class

Public Class Session
    Public Shared DataFolder As String
    Private Shared schemaVersion As Integer
    Private Shared ReadOnly SafeName As New Regex("^[A-Za-z0-9_\- ]+$")

    Public DbName As String
    ''' <summary>Running --create scripts: USE and CREATE DATABASE are ignored.</summary>
    Public CreateMode As Boolean
    Public NoCount As Boolean, FmtOnly As Boolean
    Public TranCount As Integer
    Private conn As SqliteConnection
    Private db As IntPtr
    Private schema As SchemaInfo
    Private schemaSeen As Integer = -1

    ''' <summary>The file of a database, found case-insensitively; Nothing when there is none.</summary>
    Public Shared Function DbFile(name As String) As String
        ' Only names made of letters, digits, underscores, hyphens and spaces can name a database
        ' here. Any other name is reported as missing (911) or unsupported, while SQL Server also
        ' accepts other characters in delimited names.
        If name Is Nothing OrElse Not SafeName.IsMatch(name) Then Return Nothing
        If Directory.Exists(DataFolder) Then
            For Each f In Directory.GetFiles(DataFolder, "*.db")
                If String.Equals(Path.GetFileNameWithoutExtension(f), name, StringComparison.OrdinalIgnoreCase) Then Return f
            Next
        End If
        If name.ToLowerInvariant() = "master" Then Return Path.Combine(DataFolder, "master.db")
        Return Nothing
    End Function

    Public Shared Function DatabaseNames() As List(Of String)
        Dim r As New List(Of String) From {"master"}
        If Directory.Exists(DataFolder) Then
            For Each f In Directory.GetFiles(DataFolder, "*.db").OrderBy(Function(x) x)
                Dim n = Path.GetFileNameWithoutExtension(f)
                If Not r.Contains(n, StringComparer.OrdinalIgnoreCase) Then r.Add(n)
            Next
        End If
        Return r
    End Function

    ''' <summary>Opens database <paramref name="name"/>; with create, a missing file is made (SQL error 911 otherwise).</summary>
    Public Sub Open(name As String, Optional create As Boolean = False)
        Dim file = DbFile(name)
        If file Is Nothing AndAlso create AndAlso name IsNot Nothing AndAlso SafeName.IsMatch(name) Then file = Path.Combine(DataFolder, name & ".db")
        If file Is Nothing Then Throw New SqlError(911, "Database '" & name & "' does not exist. Make sure that the name is entered correctly.")
        Close()
        Directory.CreateDirectory(Path.GetDirectoryName(file))
        conn = New SqliteConnection("Data Source=" & file & ";Version=3;Pooling=False")
        conn.Open()
        db = HandleOf(conn)
        DbName = If(name.ToLowerInvariant() = "master", "master", Path.GetFileNameWithoutExtension(file))
        TranCount = 0 : schemaSeen = -1
        Run("PRAGMA busy_timeout=10000")
        Run("CREATE TABLE IF NOT EXISTS " & ViewTypes & " (view_name TEXT COLLATE NOCASE, col TEXT, type TEXT)")
        CreateCatalogViews()
    End Sub

    Public Sub Close()
        If conn IsNot Nothing Then conn.Close() : conn.Dispose() : conn = Nothing
    End Sub

    ''' <summary>The sqlite3* handle of an open connection.</summary>
    Private Shared Function HandleOf(c As SqliteConnection) As IntPtr
        Dim base = GetType(SqliteConnection).GetField("_sql", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(c)
        Dim f As FieldInfo = Nothing, t = base.GetType()
        While f Is Nothing AndAlso t IsNot Nothing
            f = t.GetField("_sql", BindingFlags.NonPublic Or BindingFlags.Instance Or BindingFlags.DeclaredOnly)
            t = t.BaseType
        End While
        Dim h = f.GetValue(base)
        Return CType(GetType(Runtime.InteropServices.CriticalHandle).GetField("handle", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(h), IntPtr)
    End Function

    Private Sub CreateCatalogViews()
        Dim objs = " FROM main.sqlite_master WHERE type IN ('table','view') AND name NOT LIKE 'sqlite%' AND name NOT LIKE '\_\_%' ESCAPE '\'"
        Dim kindU = "CASE type WHEN 'table' THEN 'U' ELSE 'V' END"
        Run("CREATE TEMP VIEW INFORMATION_SCHEMA_TABLES AS SELECT '" & DbName & "' AS TABLE_CATALOG, 'dbo' AS TABLE_SCHEMA, name AS TABLE_NAME, CASE type WHEN 'table' THEN 'BASE TABLE' ELSE 'VIEW' END AS TABLE_TYPE" & objs)
        Run("CREATE TEMP VIEW INFORMATION_SCHEMA_COLUMNS AS SELECT '" & DbName & "' AS TABLE_CATALOG, 'dbo' AS TABLE_SCHEMA, m.name AS TABLE_NAME, p.name AS COLUMN_NAME, p.cid + 1 AS ORDINAL_POSITION, p.dflt_value AS COLUMN_DEFAULT, CASE WHEN p.""notnull"" THEN 'NO' ELSE 'YES' END AS IS_NULLABLE, SQLTYPE(" & ColType & ") AS DATA_TYPE, SQLTYPELEN(p.type) AS CHARACTER_MAXIMUM_LENGTH FROM main.sqlite_master m JOIN pragma_table_info(m.name) p WHERE m.type IN ('table','view') AND m.name NOT LIKE 'sqlite%' AND m.name NOT LIKE '\_\_%' ESCAPE '\'")
        ' These catalog views list only tables ('U') and views ('V'), all under schema dbo. SQL
        ' Server's catalog views also list procedures, constraints and other objects, each under
        ' its own schema.
        Run("CREATE TEMP VIEW sysobjects AS SELECT name, rowid AS id, " & kindU & " AS xtype, " & kindU & " AS type" & objs)
        Run("CREATE TEMP VIEW sys_objects AS SELECT name, rowid AS object_id, " & kindU & " AS type" & objs)
        Run("CREATE TEMP VIEW sys_tables AS SELECT name, rowid AS object_id, 'U' AS type FROM main.sqlite_master WHERE type = 'table' AND name NOT LIKE 'sqlite%' AND name NOT LIKE '\_\_%' ESCAPE '\'")
        Run("CREATE TEMP VIEW sys_views AS SELECT name, rowid AS object_id, 'V' AS type FROM main.sqlite_master WHERE type = 'view'")
        Run("CREATE TEMP TABLE sys_databases (name nvarchar(128) COLLATE NOCASE, database_id int)")
    End Sub

    ''' <summary>SQLite has no declared types for computed view columns: the guessed SQL Server types are kept here.</summary>
    Private Const ViewTypes = "__standin_view_types"

    Private Const ColType = "coalesce(nullif(p.type, ''), (SELECT v.type FROM " & ViewTypes & " v WHERE v.view_name = m.name AND v.col = p.name), '')"

    Private Sub SaveViewTypes(view As String, hints As List(Of String))
        Dim v = view.Replace("'", "''")
        Run("DELETE FROM " & ViewTypes & " WHERE view_name = '" & v & "'")
        Run("INSERT INTO " & ViewTypes & " SELECT '" & v & "', name, CASE cid " &
            String.Join(" ", hints.Select(Function(h, i) "WHEN " & i & " THEN '" & h.Replace("'", "''") & "'")) &
            " ELSE '' END FROM pragma_table_info('" & v & "')")
    End Sub

    Private Sub EnsureSchema()
        If schemaSeen = schemaVersion AndAlso schema IsNot Nothing Then Return
        schemaSeen = schemaVersion
        schema = New SchemaInfo()
        Dim r = Run("SELECT m.name, p.name, " & ColType & " FROM main.sqlite_master m JOIN pragma_table_info(m.name) p WHERE m.type IN ('table','view') AND m.name NOT LIKE '\_\_%' ESCAPE '\' ORDER BY m.name, p.cid")
        For Each row In r.Rows
            schema.Add(CStr(row(0)), CStr(row(1)), If(TypeOf row(2) Is String, CStr(row(2)), ""))
        Next
    End Sub

    ' ---------------- batches ----------------

    Public Function ExecuteBatch(sql As String, params As List(Of Param)) As List(Of Result)
        Dim results As New List(Of Result)
        Try
            For Each st In Rewriter.SplitBatch(sql)
                results.Add(ExecuteStatement(st, params))
            Next
        Catch ex As SqlError
            results.Add(New Result With {.Err = ex})
        Catch ex As Exception
            Console.Error.WriteLine("internal error: " & ex.ToString())
            results.Add(New Result With {.Err = New SqlError(50000, "Internal error in the SQL Server stand-in: " & ex.Message)})
        End Try
        Return results
    End Function

    Private Function ExecuteStatement(st As List(Of Node), params As List(Of Param)) As Result
        If st(0).Kind <> NK.Word Then Throw New SqlError(102, "Incorrect syntax near '" & Rewriter.ToSql({st(0)}) & "'.", 15)
        EnsureSchema()
        Dim verb = st(0).Text.ToUpperInvariant()
        Dim arg = If(st.Count > 1, st(1).Text.ToUpperInvariant(), "")
        Select Case verb
            Case "USE"
                ' Under CreateMode a USE is dropped, so the script keeps running on the session's
                ' current database. SQL Server would switch databases.
                If CreateMode Then Return New Result()
                If st.Count < 2 Then Throw New SqlError(102, "Incorrect syntax near 'USE'.", 15)
                Dim old = DbName
                If DbFile(st(1).Text) Is Nothing Then Throw New SqlError(911, "Database '" & st(1).Text & "' does not exist. Make sure that the name is entered correctly.")
                Open(st(1).Text)
                Return New Result With {.NewDb = DbName, .OldDb = old}
            Case "SET"
                Return DoSet(st)
            Case "CREATE"
                If arg = "DATABASE" Then Return CreateDatabase(st)
            Case "BEGIN"
                If arg <> "TRAN" AndAlso arg <> "TRANSACTION" Then Throw New SqlError(50000, "BEGIN ... END blocks are not supported by this SQL Server stand-in.")
                Return BeginTran()
            Case "COMMIT"
                Return CommitTran()
            Case "ROLLBACK"
                Return RollbackTran()
            Case "SAVE"
                ' SAVE TRANSACTION sets no savepoint here, and any ROLLBACK undoes the whole
                ' transaction. SQL Server can roll back to a named savepoint.
                Return New Result()
            Case "BACKUP", "RESTORE"
                Return BackupRestore(verb, st, params)
            Case "DECLARE", "PRINT", "EXEC", "EXECUTE", "IF", "WHILE", "RETURN", "GRANT", "DENY", "REVOKE", "MERGE"
                Throw New SqlError(50000, verb & " statements are not supported by this SQL Server stand-in.")
        End Select
        If FmtOnly AndAlso verb <> "SELECT" AndAlso verb <> "WITH" Then Return New Result()
        Dim rw As New Rewriter(schema, DbName)
        Dim sqlText = rw.Rewrite(st)
        If sqlText = "" Then Return New Result()
        If sqlText.IndexOf("sys_databases", StringComparison.OrdinalIgnoreCase) >= 0 Then RefreshDatabases()
        Dim r = Run(sqlText, params, rw.Hints, verb)
        If verb = "CREATE" AndAlso arg = "VIEW" AndAlso rw.Hints IsNot Nothing Then SaveViewTypes(st(2).Text, rw.Hints)
        If verb = "CREATE" OrElse verb = "ALTER" OrElse verb = "DROP" Then Interlocked.Increment(schemaVersion)
        Return r
    End Function

    ''' <summary>The SQLite text each statement of a batch becomes (for the --rewrite option).</summary>
    Public Function RewriteOnly(sql As String) As List(Of String)
        EnsureSchema()
        Return Rewriter.SplitBatch(sql).Select(Function(st) New Rewriter(schema, DbName).Rewrite(st)).ToList()
    End Function

    ''' <summary>CREATE DATABASE name: a new empty SQLite file.</summary>
    Private Function CreateDatabase(st As List(Of Node)) As Result
        If CreateMode OrElse st.Count < 3 Then Return New Result()
        Dim name = st(2).Text
        If DbFile(name) IsNot Nothing Then Throw New SqlError(1801, "Database '" & name & "' already exists. Choose a different database name.")
        If Not SafeName.IsMatch(name) Then Throw New SqlError(50000, "Database name '" & name & "' is not supported by this SQL Server stand-in.")
        File.WriteAllBytes(Path.Combine(DataFolder, name & ".db"), New Byte() {})
        Return New Result()
    End Function

    Private Function DoSet(st As List(Of Node)) As Result
        Dim opt = If(st.Count > 1, st(1).Text.ToUpperInvariant(), "")
        Dim onOff = If(st.Count > 2, st.Last().Text.ToUpperInvariant(), "")
        If opt.StartsWith("@") Then Throw New SqlError(50000, "Variables are not supported by this SQL Server stand-in.")
        If opt = "NOCOUNT" Then NoCount = (onOff = "ON")
        If opt = "FMTONLY" Then FmtOnly = (onOff = "ON")
        ' DATEFORMAT, ANSI_*, IDENTITY_INSERT, TRANSACTION ISOLATION LEVEL, LANGUAGE ...: accepted, nothing to do
        Return New Result()
    End Function

    ''' <summary>What starts a backup file, followed by the database name, a line feed and a copy of its SQLite file.</summary>
    Private Const BackupMark = "TAPE SQL Server stand-in backup of "

    ''' <summary>BACKUP DATABASE x TO DISK = 'file' / RESTORE DATABASE x FROM DISK = 'file' [WITH ...]: x and the file may be
    ''' @parameters; a relative file is in the data folder; WITH options are ignored (a backup overwrites the file, a restore
    ''' replaces the database). A restore writes the backup's pages into the live file with SQLite's backup API under
    ''' SQLite's locks, so the other connections to that database stay open and read the restored data.</summary>
    Private Function BackupRestore(verb As String, st As List(Of Node), params As List(Of Param)) As Result
        Dim fail = Function(number As Integer, message As String) New SqlError(3013, verb & " DATABASE is terminating abnormally.") With {.First = New SqlError(number, message)}
        Dim value = Function(nd As Node) As String
                        If nd.Kind <> NK.Word OrElse Not nd.Text.StartsWith("@") Then Return nd.Text
                        Dim p = If(params, New List(Of Param)).FirstOrDefault(Function(x) String.Equals("@" & x.Name.TrimStart("@"c), nd.Text, StringComparison.OrdinalIgnoreCase))
                        If p Is Nothing Then Throw New SqlError(137, "Must declare the scalar variable """ & nd.Text & """.", 15)
                        Return CStr(p.Value)
                    End Function
        Dim toFrom = If(verb = "BACKUP", "TO", "FROM")
        If st.Count < 7 OrElse Not st(1).Is("DATABASE") OrElse Not st(3).Is(toFrom) OrElse Not st(4).Is("DISK") OrElse Not st(5).IsOp("=") Then
            Throw New SqlError(50000, "Only " & verb & " DATABASE name " & toFrom & " DISK = 'file' is supported by this SQL Server stand-in.")
        End If
        Dim name = value(st(2)), device = Path.Combine(DataFolder, value(st(6)))
        Dim tmp = Path.GetTempFileName()
        Try
            If verb = "BACKUP" Then
                If DbFile(name) Is Nothing Then Throw fail(911, "Database '" & name & "' does not exist. Make sure that the name is entered correctly.")
                Dim source As New Session()
                source.Open(name)
                Try
                    source.Run("VACUUM INTO '" & tmp.Replace("'", "''") & "'")
                Finally
                    source.Close()
                End Try
                Try
                    Using f = File.Create(device)
                        Dim head = Encoding.UTF8.GetBytes(BackupMark & source.DbName & vbLf)
                        f.Write(head, 0, head.Length)
                        Dim data = File.ReadAllBytes(tmp)
                        f.Write(data, 0, data.Length)
                    End Using
                Catch ex As Exception When TypeOf ex Is IOException OrElse TypeOf ex Is UnauthorizedAccessException
                    Throw fail(3201, "Cannot open backup device '" & device & "'. Operating system error 3(The system cannot find the path specified.).")
                End Try
                Return New Result()
            End If
            If String.Equals(name, DbName, StringComparison.OrdinalIgnoreCase) Then Throw fail(3102, "RESTORE cannot process database '" & name & "' because it is in use by this session. It is recommended that the master database be used when performing this operation.")
            If Not File.Exists(device) Then Throw fail(3201, "Cannot open backup device '" & device & "'. Operating system error 2(The system cannot find the file specified.).")
            Dim bytes = File.ReadAllBytes(device)
            Dim lf = Array.IndexOf(bytes, CByte(10))
            If lf < 0 OrElse Not Encoding.UTF8.GetString(bytes, 0, lf).StartsWith(BackupMark) OrElse bytes.Length < lf + 17 OrElse Encoding.ASCII.GetString(bytes, lf + 1, 16) <> "SQLite format 3" & ChrW(0) Then
                Throw fail(3241, "The media family on device '" & device & "' is incorrectly formed. SQL Server cannot process this media family.")
            End If
            Using f = File.Create(tmp)
                f.Write(bytes, lf + 1, bytes.Length - lf - 1)
            End Using
            Dim target As New Session()
            target.Open(name, create:=True)
            Try
                Using source As New SqliteConnection("Data Source=" & tmp & ";Version=3;Pooling=False")
                    source.Open()
                    Dim b = sqlite3_backup_init(target.db, "main", HandleOf(source), "main")
                    Dim rc = If(b = IntPtr.Zero, 1, sqlite3_backup_step(b, -1))
                    If b <> IntPtr.Zero Then sqlite3_backup_finish(b)
                    If rc <> 101 Then Throw fail(3101, "Exclusive access could not be obtained because the database is in use.")
                End Using
            Finally
                target.Close()
            End Try
            Interlocked.Increment(schemaVersion)
            Return New Result()
        Finally
            File.Delete(tmp)
        End Try
    End Function

    ''' <summary>BEGIN/COMMIT/ROLLBACK TRAN (nested BEGINs only count); the result carries the ENVCHANGE of the outer one.</summary>
    Public Function BeginTran() As Result
        ' BEGIN IMMEDIATE takes SQLite's single write lock on the whole database file. A second
        ' session's transaction or write then waits up to the 10-second busy timeout and fails.
        ' SQL Server locks rows and pages, so transactions on different data run side by side.
        If TranCount = 0 Then Run("BEGIN IMMEDIATE")
        TranCount += 1
        Return New Result With {.Tran = If(TranCount = 1, 8, 0)}
    End Function

    Public Function CommitTran() As Result
        If TranCount = 0 Then Throw New SqlError(3902, "The COMMIT TRANSACTION request has no corresponding BEGIN TRANSACTION.")
        TranCount -= 1
        If TranCount = 0 Then Run("COMMIT")
        Return New Result With {.Tran = If(TranCount = 0, 9, 0)}
    End Function

    Public Function RollbackTran() As Result
        If TranCount = 0 Then Throw New SqlError(3903, "The ROLLBACK TRANSACTION request has no corresponding BEGIN TRANSACTION.")
        TranCount = 0
        Run("ROLLBACK")
        Return New Result With {.Tran = 10}
    End Function

    ''' <summary>A pooled connection is being reused: session options back to their defaults, open transaction rolled back.</summary>
    Public Sub Reset()
        NoCount = False : FmtOnly = False
        If TranCount > 0 Then RollbackTran()
    End Sub

    Private Sub RefreshDatabases()
        Run("DELETE FROM sys_databases")
        ' Ids are positions in the sorted name list, with master first, and they are renumbered on
        ' every query of sys_databases. An id can therefore shift when a database is added, while
        ' SQL Server keeps each database's id from its creation.
        Dim i = 1
        For Each n In DatabaseNames()
            Run("INSERT INTO sys_databases VALUES ('" & n.Replace("'", "''") & "', " & i & ")")
            i += 1
        Next
    End Sub

    ' ---------------- running SQLite statements ----------------

    Private Function ErrorOf(msg As String) As SqlError
        Dim m = Regex.Match(msg, "^no such table: (?:main\.)?(.+)$")
        If m.Success Then Return New SqlError(208, "Invalid object name '" & m.Groups(1).Value & "'.")
        m = Regex.Match(msg, "^no such column: (.+)$")
        If m.Success Then Return New SqlError(207, "Invalid column name '" & m.Groups(1).Value & "'.")
        m = Regex.Match(msg, "^(?:UNIQUE|PRIMARY KEY) constraint failed: (\w+)\.")
        ' This message names the table and appends SQLite's text. SQL Server's message names the
        ' constraint and the duplicate value, and SQL Server uses 2601 instead of 2627 for a
        ' unique index.
        If m.Success Then Return New SqlError(2627, "Violation of PRIMARY KEY or UNIQUE KEY constraint. Cannot insert duplicate key in object 'dbo." & m.Groups(1).Value & "'. (" & msg & ")", 14)
        m = Regex.Match(msg, "^NOT NULL constraint failed: (\w+)\.(\w+)")
        If m.Success Then Return New SqlError(515, "Cannot insert the value NULL into column '" & m.Groups(2).Value & "', table '" & DbName & ".dbo." & m.Groups(1).Value & "'; column does not allow nulls. INSERT fails.")
        m = Regex.Match(msg, "^table (\w+) already exists")
        If m.Success Then Return New SqlError(2714, "There is already an object named '" & m.Groups(1).Value & "' in the database.")
        If msg.Contains("syntax error") Then Return New SqlError(102, "Incorrect syntax: " & msg, 15)
        ' SQLite messages not matched above become error 50000 with SQLite's text. SQL Server
        ' gives each such failure its own number, such as 547 for a foreign key conflict.
        Return New SqlError(50000, msg)
    End Function

    Private Function LastError() As SqlError
        Return ErrorOf(Marshal.PtrToStringUni(sqlite3_errmsg16(db)))
    End Function

    ''' <summary>Runs SQLite SQL (several statements allowed); the result of the last one is returned.</summary>
    Public Function Run(sql As String, Optional params As List(Of Param) = Nothing, Optional hints As List(Of String) = Nothing, Optional verb As String = "") As Result
        Dim buf = Marshal.StringToHGlobalUni(sql)
        Try
            Dim cur = buf, result As Result = Nothing
            While Marshal.ReadInt16(cur) <> 0
                Dim stmt As IntPtr, tail As IntPtr
                If sqlite3_prepare16_v2(db, cur, -1, stmt, tail) <> 0 Then Throw LastError()
                If stmt = IntPtr.Zero Then Exit While
                Try
                    result = RunStatement(stmt, params, hints, verb)
                Finally
                    sqlite3_finalize(stmt)
                End Try
                cur = tail
            End While
            Return If(result, New Result())
        Finally
            Marshal.FreeHGlobal(buf)
        End Try
    End Function

    Private Function RunStatement(stmt As IntPtr, params As List(Of Param), hints As List(Of String), verb As String) As Result
        Bind(stmt, params)
        Dim n = sqlite3_column_count(stmt)
        If n = 0 Then
            Dim rc = sqlite3_step(stmt)
            If rc <> 100 AndAlso rc <> 101 Then Throw LastError()
            Dim r As New Result()
            Select Case verb
                Case "INSERT" : r.CurCmd = 195 : r.Count = sqlite3_changes(db)
                Case "UPDATE" : r.CurCmd = 197 : r.Count = sqlite3_changes(db)
                Case "DELETE", "TRUNCATE" : r.CurCmd = 196 : r.Count = sqlite3_changes(db)
            End Select
            Return r
        End If
        Dim names(n - 1) As String, decls(n - 1) As String
        For i = 0 To n - 1
            names(i) = Marshal.PtrToStringUni(sqlite3_column_name16(stmt, i))
            Dim d = sqlite3_column_decltype16(stmt, i)
            decls(i) = If(d = IntPtr.Zero, "", Marshal.PtrToStringUni(d))
        Next
        Dim rows As New List(Of Object())
        Do While Not FmtOnly
            Dim rc = sqlite3_step(stmt)
            If rc = 101 Then Exit Do
            If rc <> 100 Then Throw LastError()
            Dim row(n - 1) As Object
            For i = 0 To n - 1
                Select Case sqlite3_column_type(stmt, i)
                    Case 1 : row(i) = sqlite3_column_int64(stmt, i)
                    Case 2 : row(i) = sqlite3_column_double(stmt, i)
                    Case 3
                        Dim p = sqlite3_column_text16(stmt, i)
                        row(i) = Marshal.PtrToStringUni(p, sqlite3_column_bytes16(stmt, i) \ 2)
                    Case 4
                        Dim p = sqlite3_column_blob(stmt, i)
                        Dim b(sqlite3_column_bytes(stmt, i) - 1) As Byte
                        If b.Length > 0 Then Marshal.Copy(p, b, 0, b.Length)
                        row(i) = b
                    Case Else : row(i) = Nothing
                End Select
            Next
            rows.Add(row)
        Loop
        Dim cols As New List(Of Column)
        For i = 0 To n - 1
            Dim decl = decls(i)
            If decl = "" AndAlso hints IsNot Nothing AndAlso i < hints.Count Then decl = hints(i)
            cols.Add(TypeColumn(names(i), decl, rows, i))
        Next
        Return New Result With {.Columns = cols, .Rows = rows, .Count = rows.Count, .CurCmd = 193}
    End Function

    Private Sub Bind(stmt As IntPtr, params As List(Of Param))
        Dim n = sqlite3_bind_parameter_count(stmt)
        For i = 1 To n
            Dim name = Marshal.PtrToStringAnsi(sqlite3_bind_parameter_name(stmt, i))
            If name Is Nothing Then Continue For
            Dim p = If(params, New List(Of Param)).FirstOrDefault(Function(x) String.Equals("@" & x.Name.TrimStart("@"c), name, StringComparison.OrdinalIgnoreCase))
            If p Is Nothing Then Throw New SqlError(137, "Must declare the scalar variable """ & name & """.", 15)
            Dim v = p.Value
            If IsNull(v) Then
                sqlite3_bind_null(stmt, i)
            ElseIf TypeOf v Is Long OrElse TypeOf v Is Integer OrElse TypeOf v Is Short OrElse TypeOf v Is Byte Then
                sqlite3_bind_int64(stmt, i, CLng(v))
            ElseIf TypeOf v Is Boolean Then
                sqlite3_bind_int64(stmt, i, If(CBool(v), 1L, 0L))
            ElseIf TypeOf v Is Double OrElse TypeOf v Is Single OrElse TypeOf v Is Decimal Then
                ' A Decimal is bound as a double, so digits beyond about 15 significant ones are
                ' rounded away. SQL Server keeps decimal values exact up to 38 digits.
                sqlite3_bind_double(stmt, i, CDbl(v))
            ElseIf TypeOf v Is DateTime Then
                Dim s = DateText(CType(v, DateTime))
                sqlite3_bind_text16(stmt, i, s, s.Length * 2, New IntPtr(-1))
            ElseIf TypeOf v Is Byte() Then
                Dim b = CType(v, Byte())
                If b.Length = 0 Then sqlite3_bind_zeroblob(stmt, i, 0) Else sqlite3_bind_blob(stmt, i, b, b.Length, New IntPtr(-1))
            Else
                Dim s = CStr(v)
                If IsDateLiteral(s) AndAlso s.Contains("/") Then
                    Dim d = ParseDate(s)
                    If d.HasValue Then s = DateText(d.Value)
                End If
                sqlite3_bind_text16(stmt, i, s, s.Length * 2, New IntPtr(-1))
            End If
        Next
    End Sub

    ' ---------------- result typing ----------------

    ''' <summary>Chooses the SQL Server type of a result column and converts its values to .NET values of that type.</summary>
    Private Shared Function TypeColumn(name As String, decl As String, rows As List(Of Object()), i As Integer) As Column
        Dim c As New Column With {.Name = name, .Kind = Kind(decl), .Scale = Math.Max(0, ScaleOf(decl))}
        Select Case BaseType(decl)
            Case "bigint" : c.Size = 8
            Case "smallint" : c.Size = 2
            Case "tinyint" : c.Size = 1
        End Select
        If c.Kind = "bigint" Then c.Kind = "int" : c.Size = 8
        ' A column with no declared type is typed from the values this query returned, so the same
        ' query can report different types as the data changes. SQL Server types result columns by
        ' their declarations and expressions alone.
        If c.Kind = "" Then Infer(c, rows, i)
        Dim maxLen = 0
        For Each row In rows
            Dim v = ConvertOut(row(i), c)
            row(i) = v
            ' An int column is reported as bigint once a returned value needs 64 bits, and
            ' smallint or tinyint widen to int below. The text and binary lengths at the end also
            ' follow the values. SQL Server reports the declared type.
            If TypeOf v Is Long AndAlso c.Size < 8 AndAlso (CLng(v) > Integer.MaxValue OrElse CLng(v) < Integer.MinValue) Then c.Size = 8
            If TypeOf v Is String Then maxLen = Math.Max(maxLen, CStr(v).Length)
            If TypeOf v Is Byte() Then maxLen = Math.Max(maxLen, CType(v, Byte()).Length)
        Next
        If c.Kind = "int" AndAlso c.Size < 4 Then
            For Each row In rows
                If TypeOf row(i) Is Long AndAlso (CLng(row(i)) > If(c.Size = 1, 255, 32767) OrElse CLng(row(i)) < If(c.Size = 1, 0, -32768)) Then c.Size = 4
            Next
        End If
        c.Max = (c.Kind = "text" AndAlso (maxLen > 4000 OrElse LengthOf(decl) > 4000)) OrElse (c.Kind = "binary" AndAlso (maxLen > 8000 OrElse BaseType(decl) = "image" OrElse LengthOf(decl) > 8000 OrElse LengthOf(decl) < 0))
        Return c
    End Function

    Private Shared Sub Infer(c As Column, rows As List(Of Object()), i As Integer)
        Dim anyText = False, anyBlob = False, anyReal = False, anyInt = False, scale = 0
        For Each row In rows
            Dim v = row(i)
            If TypeOf v Is Long Then
                anyInt = True
            ElseIf TypeOf v Is Double Then
                anyReal = True
                Dim s = Math.Round(CDbl(v), 6).ToString("0.######", Inv)
                Dim p = s.IndexOf("."c)
                If p >= 0 Then scale = Math.Max(scale, s.Length - p - 1)
            ElseIf TypeOf v Is String Then
                anyText = True
            ElseIf TypeOf v Is Byte() Then
                anyBlob = True
            End If
        Next
        If anyBlob AndAlso Not (anyText OrElse anyReal OrElse anyInt) Then
            c.Kind = "binary"
        ElseIf anyText OrElse anyBlob OrElse Not (anyReal OrElse anyInt) Then
            c.Kind = "text"
        ElseIf anyReal Then
            c.Kind = "decimal" : c.Scale = Math.Max(2, Math.Min(6, scale))
        Else
            c.Kind = "int"
        End If
    End Sub

    Private Shared Function ConvertOut(v As Object, c As Column) As Object
        If IsNull(v) Then Return Nothing
        Select Case c.Kind
            Case "int"
                If TypeOf v Is Long Then Return v
                If TypeOf v Is String AndAlso CStr(v).Trim() = "" Then Return 0L
                Dim x = ToNumber(v)
                ' A stored value that doesn't convert to the column's type comes out as NULL. SQL
                ' Server refuses to store such a value, or raises a conversion error when a query
                ' converts it.
                If x Is Nothing Then Return If(BitValue(v), Nothing)
                Return CLng(Math.Truncate(CDbl(x)))
            Case "bit"
                Dim b = BitValue(v)
                Return If(b Is Nothing, Nothing, CObj(CLng(b) <> 0))
            Case "decimal"
                If TypeOf v Is String AndAlso CStr(v).Trim() = "" Then Return 0D
                Dim x = ToNumber(v)
                If x Is Nothing Then Return Nothing
                Try
                    If TypeOf x Is Long Then Return CDec(CLng(x))
                    Return Math.Round(CDec(CDbl(x)), Math.Min(c.Scale, 28), MidpointRounding.AwayFromZero)
                Catch ex As OverflowException
                    ' A decimal that overflows comes out as NULL. SQL Server raises an arithmetic
                    ' overflow error (8115) instead.
                    Return Nothing
                End Try
            Case "float"
                Dim x = ToNumber(v)
                Return If(x Is Nothing, Nothing, CObj(CDbl(x)))
            Case "datetime"
                Dim d = ParseDate(v)
                Return If(d.HasValue, CObj(d.Value), Nothing)
            Case "binary"
                If TypeOf v Is Byte() Then Return v
                If TypeOf v Is String Then Return Encoding.Unicode.GetBytes(CStr(v))
                Return Nothing
            Case Else
                Return ValueText(v)
        End Select
    End Function
End Class
