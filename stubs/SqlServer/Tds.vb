' Stand-in for SQL Server, used because SQL Server can't be had here.
' The TDS 7.4 side: packets, PRELOGIN, LOGIN7, SQL batches, RPC (sp_executesql), attention,
' transaction manager requests, and the token stream of the replies.

''' <summary>Builds a reply token stream (little-endian unless said otherwise).</summary>
Public Class TdsWriter
    Public ReadOnly Buf As New MemoryStream()
    Public Shared ReadOnly Collation As Byte() = {&H9, &H4, &HD0, &H0, &H34}   ' SQL_Latin1_General_CP1_CI_AS

    Public Sub B(v As Integer)
        Buf.WriteByte(CByte(v And &HFF))
    End Sub
    Public Sub U16(v As Integer)
        B(v) : B(v >> 8)
    End Sub
    Public Sub I32(v As Integer)
        Bytes(BitConverter.GetBytes(v))
    End Sub
    Public Sub I64(v As Long)
        Bytes(BitConverter.GetBytes(v))
    End Sub
    Public Sub Bytes(b As Byte())
        Buf.Write(b, 0, b.Length)
    End Sub
    ''' <summary>B_VARCHAR: a byte of character count, then UCS-2.</summary>
    Public Sub BVarChar(s As String)
        If s.Length > 255 Then s = s.Substring(0, 255)
        B(s.Length) : Bytes(Encoding.Unicode.GetBytes(s))
    End Sub
    ''' <summary>US_VARCHAR: a 2-byte character count, then UCS-2.</summary>
    Public Sub UsVarChar(s As String)
        U16(s.Length) : Bytes(Encoding.Unicode.GetBytes(s))
    End Sub

    ''' <summary>A token with a 2-byte length before its body.</summary>
    Public Sub Token(tokenType As Integer, body As Action(Of TdsWriter))
        Dim w As New TdsWriter()
        body(w)
        B(tokenType) : U16(CInt(w.Buf.Length)) : Bytes(w.Buf.ToArray())
    End Sub

    Public Sub EnvChange(type As Integer, newValue As String, oldValue As String)
        Token(&HE3, Sub(w)
                        w.B(type) : w.BVarChar(newValue) : w.BVarChar(oldValue)
                    End Sub)
    End Sub

    Public Sub EnvChangeBytes(type As Integer, newValue As Byte(), oldValue As Byte())
        Token(&HE3, Sub(w)
                        w.B(type) : w.B(newValue.Length) : w.Bytes(newValue) : w.B(oldValue.Length) : w.Bytes(oldValue)
                    End Sub)
    End Sub

    Public Sub ErrorToken(number As Integer, severity As Integer, message As String, Optional state As Integer = 1)
        Token(&HAA, Sub(w)
                        w.I32(number) : w.B(state) : w.B(severity) : w.UsVarChar(message)
                        ' The server name and the line number are fixed here, and the procedure
                        ' name is empty. SQL Server fills in its own instance name and the line of
                        ' the batch that raised the error.
                        w.BVarChar("SQLSTANDIN") : w.BVarChar("") : w.I32(1)
                    End Sub)
    End Sub

    ''' <summary>DONE (&amp;HFD), DONEPROC (&amp;HFE) or DONEINPROC (&amp;HFF).</summary>
    Public Sub Done(tokenType As Integer, status As Integer, curCmd As Integer, count As Long)
        B(tokenType) : U16(status) : U16(curCmd) : I64(Math.Max(0, count))
    End Sub

    Public Sub ColMetadata(cols As List(Of Column))
        B(&H81) : U16(cols.Count)
        For Each c In cols
            ' Every column is marked nullable here, whereas SQL Server reports the real
            ' nullability of each column.
            I32(0) : U16(&H1)   ' user type; flags: nullable
            Select Case c.Kind
                Case "int" : B(&H26) : B(c.Size)
                Case "bit" : B(&H68) : B(1)
                ' Decimal columns always claim precision 38, and any unknown kind is described as
                ' nvarchar; SQL Server sends the declared precision and type of each column.
                Case "decimal" : B(&H6A) : B(17) : B(38) : B(c.Scale)
                Case "float" : B(&H6D) : B(8)
                Case "datetime" : B(&H6F) : B(8)
                Case "binary" : B(&HA5) : U16(If(c.Max, &HFFFF, 8000))
                Case Else : B(&HE7) : U16(If(c.Max, &HFFFF, 8000)) : Bytes(Collation)
            End Select
            BVarChar(If(c.Name, ""))
        Next
    End Sub

    Public Sub Row(cols As List(Of Column), values As Object())
        B(&HD1)
        For i = 0 To cols.Count - 1
            Dim c = cols(i), v = values(i)
            Select Case c.Kind
                Case "int"
                    If v Is Nothing Then B(0) Else B(c.Size) : Bytes(BitConverter.GetBytes(CLng(v)).Take(c.Size).ToArray())
                Case "bit"
                    If v Is Nothing Then B(0) Else B(1) : B(If(CBool(v), 1, 0))
                Case "decimal"
                    If v Is Nothing Then B(0) Else DecimalValue(CDec(v), c.Scale)
                Case "float"
                    If v Is Nothing Then B(0) Else B(8) : Bytes(BitConverter.GetBytes(CDbl(v)))
                Case "datetime"
                    If v Is Nothing Then
                        B(0)
                    Else
                        Dim d = CType(v, DateTime)
                        B(8) : I32(CInt((d.Date - BaseDate).TotalDays)) : I32(CInt(Math.Round(d.TimeOfDay.TotalMilliseconds * 0.3)))
                    End If
                Case "binary"
                    VarBytes(If(v Is Nothing, Nothing, CType(v, Byte())), c.Max)
                Case Else
                    VarBytes(If(v Is Nothing, Nothing, Encoding.Unicode.GetBytes(CStr(v))), c.Max)
            End Select
        Next
    End Sub

    Private Sub VarBytes(b As Byte(), plp As Boolean)
        If Not plp Then
            If b Is Nothing Then U16(&HFFFF) Else U16(b.Length) : Bytes(b)
        ElseIf b Is Nothing Then
            I64(-1)
        Else
            I64(b.Length)
            If b.Length > 0 Then I32(b.Length) : Bytes(b)
            I32(0)
        End If
    End Sub

    Private Sub DecimalValue(d As Decimal, scale As Integer)
        Try
            Dim scaled = Decimal.Round(Math.Abs(d) * CDec(Math.Pow(10, scale)), 0, MidpointRounding.AwayFromZero)
            Dim bits = Decimal.GetBits(scaled)
            B(17) : B(If(d < 0, 0, 1))
            I32(bits(0)) : I32(bits(1)) : I32(bits(2)) : I32(0)
        Catch ex As OverflowException
            B(0)
        End Try
    End Sub
End Class

''' <summary>One client connection.</summary>
Public Class TdsConnection
    Public Shared Logins As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
    Private ReadOnly client As TcpClient
    Private ReadOnly stream As NetworkStream
    Private packetSize As Integer = 4096
    Private packetId As Integer
    Private session As Session
    Private loginName As String = ""
    Private tranId As Long

    Public Sub New(c As TcpClient)
        client = c : stream = c.GetStream()
    End Sub

    Public Sub Run()
        Try
            Do
                Dim type = 0, status = 0
                Dim msg = ReadMessage(type, status)
                If msg Is Nothing Then Exit Do
                If (status And &H18) <> 0 AndAlso session IsNot Nothing Then session.Reset()   ' RESETCONNECTION(SKIPTRAN)
                Select Case type
                    Case 18 : SendPrelogin()
                    Case 16 : If Not Login(msg) Then Exit Do
                    Case 1 : SqlBatch(msg)
                    Case 3 : Rpc(msg)
                    Case 6
                        Dim w As New TdsWriter()
                        ' Attention is acknowledged at once without cancelling anything, because
                        ' each request is answered in full before the next packet is read; SQL
                        ' Server stops the running request before it acknowledges.
                        w.Done(&HFD, &H20, 0, 0)
                        Send(w)
                    Case 14 : TransactionManager(msg)
                    Case Else
                        Dim w As New TdsWriter()
                        w.ErrorToken(50000, 16, "Packet type " & type & " is not supported by this SQL Server stand-in.")
                        w.Done(&HFD, &H2, 0, 0)
                        Send(w)
                End Select
            Loop
        Catch ex As IOException
        Catch ex As SocketException
        Catch ex As ObjectDisposedException
        Catch ex As Exception
            Console.Error.WriteLine("connection error: " & ex.ToString())
        Finally
            If session IsNot Nothing Then session.Close()
            client.Close()
        End Try
    End Sub

    ' ---------------- packets ----------------

    Private Sub ReadExact(buf As Byte(), count As Integer)
        Dim got = 0
        While got < count
            Dim n = stream.Read(buf, got, count - got)
            If n <= 0 Then Throw New IOException("connection closed")
            got += n
        End While
    End Sub

    ''' <summary>Reads one message (all packets up to end-of-message); Nothing when the client went away.</summary>
    Private Function ReadMessage(ByRef type As Integer, ByRef status As Integer) As Byte()
        Dim ms As New MemoryStream(), header(7) As Byte
        Do
            Try
                ReadExact(header, 8)
            Catch ex As IOException
                If ms.Length = 0 Then Return Nothing
                Throw
            End Try
            If ms.Length = 0 Then type = header(0) : status = header(1)
            Dim len = (CInt(header(2)) << 8) Or header(3)
            Dim body(len - 9) As Byte
            If body.Length > 0 Then ReadExact(body, body.Length)
            ms.Write(body, 0, body.Length)
            If (header(1) And 1) <> 0 Then Exit Do
        Loop
        Return ms.ToArray()
    End Function

    ''' <summary>Sends a reply (packet type 4) split into packets of the negotiated size.</summary>
    Private Sub Send(w As TdsWriter, Optional type As Integer = 4)
        Dim data = w.Buf.ToArray()
        Dim max = packetSize - 8, pos = 0
        Do
            Dim n = Math.Min(max, data.Length - pos)
            Dim last = pos + n >= data.Length
            Dim pkt(n + 7) As Byte
            pkt(0) = CByte(type) : pkt(1) = CByte(If(last, 1, 0))
            pkt(2) = CByte((n + 8) >> 8) : pkt(3) = CByte((n + 8) And &HFF)
            ' The session id 51 is fixed for every connection, while SQL Server puts the SPID of
            ' each session here.
            pkt(4) = 0 : pkt(5) = 51
            packetId = (packetId + 1) Mod 256 : pkt(6) = CByte(packetId)
            Buffer.BlockCopy(data, pos, pkt, 8, n)
            stream.Write(pkt, 0, pkt.Length)
            pos += n
            If last Then Exit Do
        Loop
    End Sub

    ' ---------------- login ----------------

    Private Sub SendPrelogin()
        ' The PRELOGIN reply is fixed and ignores what the client sent, while SQL Server answers
        ' each option, such as encryption, from the client's request and its own settings.
        Dim w As New TdsWriter()
        ' option headers: token, offset, length (big-endian); data after the terminator at offset 26
        Dim opts = {New Byte() {&HF, &H0, &H7, &HD0, 0, 0}, New Byte() {2}, New Byte() {0}, New Byte() {0, 0, 0, 0}, New Byte() {0}}
        Dim offset = 5 * 5 + 1
        For i = 0 To opts.Length - 1
            w.B(i) : w.B(offset >> 8) : w.B(offset) : w.B(0) : w.B(opts(i).Length)
            offset += opts(i).Length
        Next
        w.B(&HFF)
        For Each o In opts : w.Bytes(o) : Next
        Send(w)
    End Sub

    Private Shared Function U16(b As Byte(), p As Integer) As Integer
        Return b(p) Or (CInt(b(p + 1)) << 8)
    End Function

    Private Shared Function LoginString(b As Byte(), at As Integer) As String
        Dim off = U16(b, at), cch = U16(b, at + 2)
        If cch = 0 OrElse off + cch * 2 > b.Length Then Return ""
        Return Encoding.Unicode.GetString(b, off, cch * 2)
    End Function

    Private Function Login(b As Byte()) As Boolean
        Dim requested = BitConverter.ToInt32(b, 8)
        Dim intSecurity = (b(25) And &H80) <> 0
        Dim user = LoginString(b, 40)
        Dim dbName = LoginString(b, 68)
        Dim sspiLen = U16(b, 80)
        Dim authenticated As Boolean
        If intSecurity Then
            Dim token(sspiLen - 1) As Byte
            If sspiLen > 0 Then Buffer.BlockCopy(b, U16(b, 78), token, 0, sspiLen)
            user = AuthenticateSspi(token)
            authenticated = user IsNot Nothing
        Else
            ' password: each byte XOR 0xA5 then nibbles swapped (MS-TDS LOGIN7)
            Dim off = U16(b, 44), cch = U16(b, 46)
            Dim pw(cch * 2 - 1) As Byte
            For i = 0 To pw.Length - 1
                Dim x = b(off + i) Xor &HA5
                pw(i) = CByte(((x << 4) And &HF0) Or (x >> 4))
            Next
            Dim expected As String = Nothing
            authenticated = Logins.TryGetValue(user, expected) AndAlso expected = Encoding.Unicode.GetString(pw)
        End If
        Dim w As New TdsWriter()
        If Not authenticated Then
            w.ErrorToken(18456, 14, "Login failed for user '" & If(user, "") & "'.")
            w.Done(&HFD, &H2, 0, 0)
            Send(w)
            Return False
        End If
        If dbName = "" Then dbName = "master"
        If Session.DbFile(dbName) Is Nothing Then
            w.ErrorToken(4060, 11, "Cannot open database """ & dbName & """ requested by the login. The login failed.")
            w.ErrorToken(18456, 14, "Login failed for user '" & user & "'.")
            w.Done(&HFD, &H2, 0, 0)
            Send(w)
            Return False
        End If
        session = New Session()
        session.Open(dbName)
        loginName = user
        w.EnvChange(1, session.DbName, "master")
        w.EnvChangeBytes(7, TdsWriter.Collation, New Byte() {})
        w.Token(&HAD, Sub(t)
                          ' The LOGINACK always reports TDS 7.4, whatever version the client asked
                          ' for, while SQL Server settles on a version the client supports.
                          t.B(1) : t.Bytes({&H74, 0, 0, 4})
                          t.BVarChar("Microsoft SQL Server") : t.Bytes({15, 0, &H7, &HD0})
                      End Sub)
        Dim size = If(requested >= 512 AndAlso requested <= 32767, requested, 4096)
        w.EnvChange(4, size.ToString(), "4096")
        w.Done(&HFD, 0, 0, 0)
        Send(w)
        packetSize = size
        Return True
    End Function

    ''' <summary>Hook for Integrated Security (SSPI/Kerberos token in LOGIN7): returns the login name, or Nothing to refuse
    ''' (error 18456). A Kerberos sign-in of the realm of stubs/Kerberos is accepted as its user.</summary>
    Protected Overridable Function AuthenticateSspi(token As Byte()) As String
        Return Kerberos.Accept(token)
    End Function

    ' ---------------- requests ----------------

    ''' <summary>Skips ALL_HEADERS (TDS 7.2+) at the start of a request.</summary>
    Private Shared Function SkipHeaders(b As Byte()) As Integer
        If b.Length < 4 Then Return 0
        Dim total = BitConverter.ToInt32(b, 0)
        Return If(total >= 4 AndAlso total <= b.Length, total, 0)
    End Function

    Private Sub SqlBatch(b As Byte())
        Dim p = SkipHeaders(b)
        Dim sql = Encoding.Unicode.GetString(b, p, b.Length - p)
        Dim w As New TdsWriter()
        WriteResults(w, session.ExecuteBatch(sql, Nothing), False)
        Send(w)
    End Sub

    Private Sub WriteResults(w As TdsWriter, results As List(Of Result), inProc As Boolean)
        Dim doneToken = If(inProc, &HFF, &HFD)
        For i = 0 To results.Count - 1
            Dim r = results(i)
            Dim more = If(i < results.Count - 1 OrElse inProc, 1, 0)
            If r.Err IsNot Nothing Then
                If r.Err.First IsNot Nothing Then w.ErrorToken(r.Err.First.Number, r.Err.First.Severity, r.Err.First.Message)
                w.ErrorToken(r.Err.Number, r.Err.Severity, r.Err.Message)
                w.Done(doneToken, more Or &H2, 0, 0)
                Continue For
            End If
            If r.NewDb IsNot Nothing Then w.EnvChange(1, r.NewDb, If(r.OldDb, ""))
            If r.Tran = 8 Then tranId += 1 : w.EnvChangeBytes(8, BitConverter.GetBytes(tranId), New Byte() {})
            If r.Tran = 9 OrElse r.Tran = 10 Then w.EnvChangeBytes(r.Tran, New Byte() {}, BitConverter.GetBytes(tranId))
            If r.Columns IsNot Nothing Then
                w.ColMetadata(r.Columns)
                For Each row In r.Rows : w.Row(r.Columns, row) : Next
            End If
            Dim status = more Or If(r.Count >= 0 AndAlso Not session.NoCount, &H10, 0) Or If(session.TranCount > 0, &H4, 0)
            w.Done(doneToken, status, r.CurCmd, r.Count)
        Next
        If results.Count = 0 AndAlso Not inProc Then w.Done(&HFD, 0, 0, 0)
    End Sub

    Private Sub TransactionManager(b As Byte())
        Dim p = SkipHeaders(b)
        Dim request = U16(b, p)
        Dim w As New TdsWriter()
        Try
            Select Case request
                Case 5 : WriteResults(w, New List(Of Result) From {session.BeginTran()}, False)
                Case 7 : WriteResults(w, New List(Of Result) From {session.CommitTran()}, False)
                Case 8 : WriteResults(w, New List(Of Result) From {session.RollbackTran()}, False)
                ' Other requests, such as saving a transaction or enlisting in a distributed one,
                ' get a bare DONE here and do nothing, whereas SQL Server carries them out.
                Case Else : w.Done(&HFD, 0, 0, 0)
            End Select
        Catch ex As SqlError
            WriteResults(w, New List(Of Result) From {New Result With {.Err = ex}}, False)
        End Try
        Send(w)
    End Sub

    ' ---------------- RPC ----------------

    Private Sub Rpc(b As Byte())
        Dim p = SkipHeaders(b)
        Dim w As New TdsWriter()
        While p < b.Length
            Dim nameLen = U16(b, p) : p += 2
            Dim procName As String
            If nameLen = &HFFFF Then
                Dim id = U16(b, p) : p += 2
                ' Only procedure id 10 is known; any other id, such as sp_prepare or the cursor
                ' procedures, ends in error 2812, although SQL Server runs them.
                procName = If(id = 10, "sp_executesql", "#" & id)
            Else
                procName = Encoding.Unicode.GetString(b, p, nameLen * 2) : p += nameLen * 2
            End If
            p += 2 ' option flags
            Dim params As New List(Of Param)
            While p < b.Length AndAlso b(p) <> &HFF AndAlso b(p) <> &H80 AndAlso b(p) <> &HFE
                params.Add(ReadParam(b, p))
            End While
            If p < b.Length Then p += 1
            Dim results As List(Of Result)
            Dim bare = procName.ToLowerInvariant().Replace("sys.", "").Replace("dbo.", "")
            If bare = "sp_executesql" AndAlso params.Count > 0 Then
                Dim sql = CStr(If(params(0).Value, ""))
                Dim args = params.Skip(2).ToList()
                If params.Count > 1 Then NameParams(args, CStr(If(params(1).Value, "")))
                results = session.ExecuteBatch(sql, args)
            Else
                results = New List(Of Result) From {New Result With {.Err = New SqlError(2812, "Could not find stored procedure '" & procName & "'.")}}
            End If
            WriteResults(w, results, True)
            ' The return status is always 0 and no RETURNVALUE tokens follow, so output parameters
            ' never come back, unlike in SQL Server.
            w.B(&H79) : w.I32(0)   ' RETURNSTATUS
            Dim failed = results.Any(Function(r) r.Err IsNot Nothing)
            w.Done(&HFE, If(p < b.Length, 1, 0) Or If(failed, 2, 0), &HE0, 0)
        End While
        Send(w)
    End Sub

    ''' <summary>Parameters sent without names take the names of the declaration "@a int, @b nvarchar(10)".</summary>
    Private Shared Sub NameParams(args As List(Of Param), decl As String)
        Dim names = Text.RegularExpressions.Regex.Matches(decl, "@\w+").Cast(Of Text.RegularExpressions.Match)().Select(Function(m) m.Value).ToList()
        For i = 0 To Math.Min(args.Count, names.Count) - 1
            If String.IsNullOrEmpty(args(i).Name) Then args(i).Name = names(i)
        Next
    End Sub

    Private Shared Function ReadParam(b As Byte(), ByRef p As Integer) As Param
        Dim nameLen = b(p) : p += 1
        Dim name = Encoding.Unicode.GetString(b, p, nameLen * 2) : p += nameLen * 2
        p += 1 ' status flags
        Dim type = b(p) : p += 1
        Dim value As Object = Nothing
        Select Case type
            Case &H1F : value = Nothing                                      ' NULLTYPE
            Case &H30 : value = CLng(b(p)) : p += 1                           ' INT1
            Case &H32 : value = b(p) <> 0 : p += 1                            ' BIT
            Case &H34 : value = CLng(BitConverter.ToInt16(b, p)) : p += 2     ' INT2
            Case &H38 : value = CLng(BitConverter.ToInt32(b, p)) : p += 4     ' INT4
            Case &H7F : value = BitConverter.ToInt64(b, p) : p += 8           ' INT8
            Case &H3B : value = CDbl(BitConverter.ToSingle(b, p)) : p += 4    ' FLT4
            Case &H3E : value = BitConverter.ToDouble(b, p) : p += 8          ' FLT8
            Case &H3D : value = ReadDateTime(b, p, 8) : p += 8                ' DATETIME
            Case &H3A : value = ReadDateTime(b, p, 4) : p += 4                ' DATETIM4
            Case &H3C : value = ReadMoney(b, p, 8) : p += 8                   ' MONEY
            Case &H7A : value = ReadMoney(b, p, 4) : p += 4                   ' MONEY4
            Case &H26, &H68, &H6D, &H6E, &H6F, &H24                          ' INTN BITN FLTN MONEYN DATETIMN GUID
                p += 1
                Dim len = b(p) : p += 1
                If len > 0 Then
                    Select Case type
                        Case &H26 : value = If(len = 1, CLng(b(p)), If(len = 2, CLng(BitConverter.ToInt16(b, p)), If(len = 4, CLng(BitConverter.ToInt32(b, p)), BitConverter.ToInt64(b, p))))
                        Case &H68 : value = b(p) <> 0
                        Case &H6D : value = If(len = 4, CDbl(BitConverter.ToSingle(b, p)), BitConverter.ToDouble(b, p))
                        Case &H6E : value = ReadMoney(b, p, len)
                        Case &H6F : value = ReadDateTime(b, p, len)
                        Case &H24 : value = New Guid(b.Skip(p).Take(16).ToArray()).ToString()
                    End Select
                End If
                p += len
            Case &H6A, &H6C, &H37, &H3F                                      ' DECIMALN NUMERICN
                p += 1
                Dim scale = b(p + 1) : p += 2
                Dim len = b(p) : p += 1
                If len > 0 Then
                    Dim mag As Decimal = 0
                    For i = len - 1 To 1 Step -1
                        mag = mag * 256 + b(p + i)
                    Next
                    value = mag / CDec(Math.Pow(10, scale)) * If(b(p) = 0, -1, 1)
                End If
                p += len
            Case &H28                                                         ' DATEN
                Dim len = b(p) : p += 1
                If len = 3 Then value = New DateTime(1, 1, 1).AddDays(b(p) Or (CInt(b(p + 1)) << 8) Or (CInt(b(p + 2)) << 16))
                p += len
            Case &H29, &H2A, &H2B                                             ' TIMEN DATETIME2N DATETIMEOFFSETN
                Dim scale = b(p) : p += 1
                Dim len = b(p) : p += 1
                If len > 0 Then
                    Dim tlen = If(scale <= 2, 3, If(scale <= 4, 4, 5))
                    Dim units As Long = 0
                    For i = tlen - 1 To 0 Step -1 : units = units * 256 + b(p + i) : Next
                    Dim time = TimeSpan.FromTicks(units * CLng(Math.Pow(10, 7 - scale)))
                    If type = &H29 Then
                        ' TIME parameters become text in whole seconds, so fractions of a second
                        ' are dropped, while SQL Server keeps the full precision sent.
                        value = New DateTime(1900, 1, 1).Add(time).ToString("HH:mm:ss", Inv)
                    Else
                        ' For DATETIMEOFFSET the offset bytes are never read, so only the date and
                        ' time remain, while SQL Server keeps the offset as well.
                        Dim days = b(p + tlen) Or (CInt(b(p + tlen + 1)) << 8) Or (CInt(b(p + tlen + 2)) << 16)
                        value = New DateTime(1, 1, 1).AddDays(days).Add(time)
                    End If
                End If
                p += len
            Case &HE7, &HEF, &HA7, &HAF, &HA5, &HAD                           ' NVARCHAR NCHAR VARCHAR CHAR VARBINARY BINARY
                Dim maxLen = U16(b, p) : p += 2
                Dim isText = type <> &HA5 AndAlso type <> &HAD
                ' The collation is skipped, and single-byte text is always read as Latin-1, while
                ' SQL Server decodes it with the code page of the collation that was sent.
                If isText Then p += 5 ' collation
                Dim data As Byte()
                If maxLen = &HFFFF Then
                    data = ReadPlp(b, p)
                Else
                    Dim len = U16(b, p) : p += 2
                    If len = &HFFFF Then
                        data = Nothing
                    Else
                        data = b.Skip(p).Take(len).ToArray() : p += len
                    End If
                End If
                If data IsNot Nothing Then value = If(Not isText, CObj(data), If(type = &HE7 OrElse type = &HEF, Encoding.Unicode.GetString(data), Encoding.GetEncoding(28591).GetString(data)))
            Case &H22, &H23, &H63                                             ' IMAGE TEXT NTEXT
                p += 4
                If type <> &H22 Then p += 5
                Dim len = BitConverter.ToInt32(b, p) : p += 4
                If len >= 0 Then
                    Dim data = b.Skip(p).Take(len).ToArray() : p += len
                    value = If(type = &H22, CObj(data), If(type = &H63, Encoding.Unicode.GetString(data), Encoding.GetEncoding(28591).GetString(data)))
                End If
            Case Else
                Throw New SqlError(8016, "The incoming RPC parameter '" & name & "' has a data type (0x" & type.ToString("X2") & ") this SQL Server stand-in does not support.")
        End Select
        Return New Param With {.Name = name, .Value = value}
    End Function

    Private Shared Function ReadPlp(b As Byte(), ByRef p As Integer) As Byte()
        Dim total = BitConverter.ToUInt64(b, p) : p += 8
        If total = &HFFFFFFFFFFFFFFFFUL Then Return Nothing
        Dim ms As New MemoryStream()
        Do
            Dim chunk = BitConverter.ToInt32(b, p) : p += 4
            If chunk = 0 Then Exit Do
            ms.Write(b, p, chunk) : p += chunk
        Loop
        Return ms.ToArray()
    End Function

    Private Shared Function ReadDateTime(b As Byte(), p As Integer, len As Integer) As DateTime
        If len = 4 Then Return BaseDate.AddDays(BitConverter.ToUInt16(b, p)).AddMinutes(BitConverter.ToUInt16(b, p + 2))
        Dim d = BaseDate.AddDays(BitConverter.ToInt32(b, p)).AddMilliseconds(Math.Round(BitConverter.ToUInt32(b, p + 4) / 0.3))
        Return d
    End Function

    Private Shared Function ReadMoney(b As Byte(), p As Integer, len As Integer) As Decimal
        If len = 4 Then Return CDec(BitConverter.ToInt32(b, p)) / 10000D
        Dim v = (CLng(BitConverter.ToInt32(b, p)) << 32) Or CLng(BitConverter.ToUInt32(b, p + 4))
        Return CDec(v) / 10000D
    End Function
End Class
