' Stand-in for SQL Server, used because SQL Server can't be had here.
' A small TDS server over SQLite files. Usage:
'   mono SqlServer.exe                                 serve (one thread per connection)
'   mono SqlServer.exe --create NAME a.sql [b.sql ...]  (re)create database NAME from T-SQL scripts
'   mono SqlServer.exe --rewrite NAME "T-SQL"           print the SQLite text of each statement (debugging)

Module Program
    Function Main(args As String()) As Integer
        TsqlFunction.RegisterAll()
        Dim settings = ConfigurationManager.AppSettings
        Dim exeDir = AppDomain.CurrentDomain.BaseDirectory
        Session.DataFolder = Path.GetFullPath(Path.Combine(exeDir, If(settings("DataFolder"), "../../data")))
        For Each pair In If(settings("Logins"), "sa=SqlAdmin1").Split(";"c)
            Dim eq = pair.IndexOf("="c)
            If eq > 0 Then TdsConnection.Logins(pair.Substring(0, eq).Trim()) = pair.Substring(eq + 1)
        Next
        Directory.CreateDirectory(Session.DataFolder)
        If args.Length > 0 AndAlso args(0) = "--create" Then Return Create(args)
        If args.Length = 3 AndAlso args(0) = "--rewrite" Then
            Dim s As New Session()
            s.Open(args(1))
            For Each line In s.RewriteOnly(args(2)) : Console.WriteLine(line) : Next
            Return 0
        End If
        If args.Length > 0 Then
            Console.Error.WriteLine("usage: SqlServer.exe [--create NAME file.sql ... | --rewrite NAME ""T-SQL""]")
            Return 2
        End If
        Dim address = IPAddress.Parse(If(settings("Address"), "127.0.0.1"))
        Dim port = Integer.Parse(If(settings("Port"), "1433"))
        Dim listener As New TcpListener(address, port)
        listener.Start()
        Console.WriteLine("listening on " & address.ToString() & ":" & port)
        Do
            Dim client = listener.AcceptTcpClient()
            client.NoDelay = True
            Dim conn As New TdsConnection(client)
            Dim t As New Thread(AddressOf conn.Run) With {.IsBackground = True}
            t.Start()
        Loop
    End Function

    ''' <summary>--create NAME files...: deletes the old file, runs each script's batches (split on GO lines).</summary>
    Private Function Create(args As String()) As Integer
        If args.Length < 2 Then
            Console.Error.WriteLine("usage: SqlServer.exe --create NAME file1.sql [file2.sql ...]")
            Return 2
        End If
        Dim name = args(1)
        Dim old = Session.DbFile(name)
        If old IsNot Nothing Then
            For Each f In {old, old & "-journal", old & "-wal", old & "-shm"}
                If File.Exists(f) Then File.Delete(f)
            Next
        End If
        Dim s As New Session With {.CreateMode = True}
        Try
            s.Open(name, create:=True)
        Catch ex As SqlError
            Console.Error.WriteLine(ex.Message)
            Return 1
        End Try
        Try
            For Each file In args.Skip(2)
                Dim text = IO.File.ReadAllText(file)
                Dim batchNo = 0
                ' A batch separator is matched only as a bare GO line, so the count form GO n
                ' stays inside the batch text and reaches ExecuteBatch, unlike sqlcmd, which runs
                ' the batch n times.
                For Each batch In Regex.Split(text, "^[ \t]*GO[ \t]*;?[ \t]*\r?$", RegexOptions.Multiline Or RegexOptions.IgnoreCase)
                    batchNo += 1
                    If batch.Trim() = "" Then Continue For
                    For Each r In s.ExecuteBatch(batch, Nothing)
                        If r.Err IsNot Nothing Then
                            Console.Error.WriteLine(file & " (batch " & batchNo & "): Msg " & r.Err.Number & ": " & r.Err.Message)
                            Return 1
                        End If
                    Next
                Next
            Next
        Finally
            s.Close()
        End Try
        Console.WriteLine("created database " & name & " (" & Session.DbFile(name) & ")")
        Return 0
    End Function
End Module
