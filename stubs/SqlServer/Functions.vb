' Stand-in for SQL Server, used because SQL Server can't be had here.
' Value helpers (dates, numbers, type names) and the T-SQL functions registered with SQLite.

Public Module SqlUtil
    Public ReadOnly Inv As CultureInfo = CultureInfo.InvariantCulture
    Public ReadOnly BaseDate As New DateTime(1900, 1, 1)

    Private ReadOnly DateFormats As String() = {
        "yyyy-MM-dd HH:mm:ss", "yyyy-MM-dd HH:mm:ss.FFFFFFF", "yyyy-MM-dd", "yyyy-MM-ddTHH:mm:ss", "yyyy-MM-ddTHH:mm:ss.FFFFFFF",
        "yyyy-MM-dd HH:mm", "M/d/yyyy", "M/d/yyyy H:mm:ss", "M/d/yyyy h:mm:ss tt", "M/d/yyyy h:mm tt", "M/d/yyyy H:mm",
        "M/d/yyyy h:mm:sstt", "M/d/yyyy h:mmtt", "M/d/yyyy H:mm:ss.FFFFFFF", "yyyyMMdd", "yyyyMMdd HH:mm:ss", "yyyy/M/d",
        "yyyy/M/d H:mm:ss", "M-d-yyyy", "MMM d yyyy", "MMM d yyyy h:mmtt", "d MMM yyyy", "MMMM d yyyy", "MMMM yyyy", "HH:mm:ss", "H:mm"}
    Private ReadOnly DayFirstFormats As String() = {"d/M/yyyy", "d/M/yyyy H:mm:ss", "d/M/yyyy h:mm:ss tt", "d-M-yyyy", "d.M.yyyy"}
    Private ReadOnly DateLiteralRx As New Regex("^(\d{1,2}/\d{1,2}/\d{4}|\d{4}-\d{2}-\d{2})([ T]\d{1,2}:\d{2}(:\d{2}(\.\d+)?)?( ?[AaPp][Mm])?)?$")

    Public Function IsNull(o As Object) As Boolean
        Return o Is Nothing OrElse TypeOf o Is DBNull
    End Function

    Public Function IsNum(o As Object) As Boolean
        Return TypeOf o Is Long OrElse TypeOf o Is Double OrElse TypeOf o Is Integer OrElse TypeOf o Is Decimal
    End Function

    ''' <summary>Text that looks like a date literal the program writes (M/d/yyyy or ISO, optional time).</summary>
    Public Function IsDateLiteral(s As String) As Boolean
        Return s IsNot Nothing AndAlso DateLiteralRx.IsMatch(s.Trim())
    End Function

    Public Function ParseDate(v As Object, Optional dayFirst As Boolean = False) As DateTime?
        If IsNull(v) Then Return Nothing
        If TypeOf v Is DateTime Then Return CType(v, DateTime)
        If IsNum(v) Then Return BaseDate.AddDays(CDbl(v))
        Dim s = CStr(v).Trim()
        If s = "" Then Return BaseDate
        Dim d As DateTime
        If dayFirst AndAlso DateTime.TryParseExact(s, DayFirstFormats, Inv, DateTimeStyles.AllowWhiteSpaces, d) Then Return d
        If DateTime.TryParseExact(s, DateFormats, Inv, DateTimeStyles.AllowWhiteSpaces, d) Then Return d
        If DateTime.TryParse(s, Inv, DateTimeStyles.AllowWhiteSpaces, d) Then Return d
        Return Nothing
    End Function

    ''' <summary>How datetime values are stored in SQLite: text that sorts and compares.</summary>
    Public Function DateText(d As DateTime) As String
        If d.Millisecond = 0 Then Return d.ToString("yyyy-MM-dd HH:mm:ss", Inv)
        Return d.ToString("yyyy-MM-dd HH:mm:ss.fff", Inv)
    End Function

    Public Function ToNumber(v As Object) As Object
        If IsNull(v) Then Return Nothing
        If TypeOf v Is Long OrElse TypeOf v Is Double Then Return v
        If TypeOf v Is Integer Then Return CLng(v)
        If TypeOf v Is Decimal Then Return CDbl(v)
        If TypeOf v Is Boolean Then Return If(CBool(v), 1L, 0L)
        If TypeOf v Is Byte() Then Return Nothing
        Dim s = CStr(v).Trim()
        Dim l As Long, d As Double
        If Long.TryParse(s, NumberStyles.AllowLeadingSign, Inv, l) Then Return l
        If Double.TryParse(s, NumberStyles.Float, Inv, d) Then Return d
        Return Nothing
    End Function

    ''' <summary>A number as SQL Server prints it: ints without decimals, decimals with their scale.</summary>
    Public Function NumText(v As Object, Optional scale As Integer = -1) As String
        If TypeOf v Is Long OrElse TypeOf v Is Integer Then
            If scale > 0 Then Return CDec(v).ToString("F" & scale, Inv)
            Return CLng(v).ToString(Inv)
        End If
        Dim d = CDbl(v)
        If scale >= 0 Then Return Math.Round(d, Math.Min(scale, 15), MidpointRounding.AwayFromZero).ToString("F" & scale, Inv)
        If Math.Abs(d) < 1.0E+15 Then Return Math.Round(d, 6).ToString("0.######", Inv)
        Return d.ToString("R", Inv)
    End Function

    Public Function ValueText(v As Object, Optional scale As Integer = -1) As String
        If IsNull(v) Then Return Nothing
        If IsNum(v) Then Return NumText(v, scale)
        If TypeOf v Is Byte() Then Return "0x" & BitConverter.ToString(CType(v, Byte())).Replace("-", "")
        If TypeOf v Is DateTime Then Return DateText(CType(v, DateTime))
        Return CStr(v)
    End Function

    ''' <summary>"Decimal(18, 2)" -> "decimal"; INTEGER -> int.</summary>
    Public Function BaseType(decl As String) As String
        If String.IsNullOrEmpty(decl) Then Return ""
        Dim t = decl.Trim().ToLowerInvariant()
        Dim p = t.IndexOf("("c)
        If p >= 0 Then t = t.Substring(0, p).Trim()
        If t.StartsWith("national ") Then t = "n" & t.Substring(9)
        Select Case t
            Case "integer" : Return "int"
            Case "double", "double precision" : Return "float"
            Case Else : Return t
        End Select
    End Function

    ''' <summary>Broad kind of a SQL Server type name: int, bigint, bit, decimal, float, datetime, binary, text or "".</summary>
    Public Function Kind(decl As String) As String
        Select Case BaseType(decl)
            Case "" : Return ""
            Case "int", "smallint", "tinyint" : Return "int"
            Case "bigint" : Return "bigint"
            Case "bit", "boolean" : Return "bit"
            Case "decimal", "numeric", "money", "smallmoney" : Return "decimal"
            Case "float", "real" : Return "float"
            Case "datetime", "date", "smalldatetime", "datetime2", "datetimeoffset" : Return "datetime"
            Case "image", "varbinary", "binary", "blob", "timestamp", "rowversion" : Return "binary"
            Case Else : Return "text"
        End Select
    End Function

    Public Function ScaleOf(decl As String) As Integer
        Dim b = BaseType(decl)
        If b = "money" OrElse b = "smallmoney" Then Return 4
        If b <> "decimal" AndAlso b <> "numeric" Then Return -1
        Dim m = Regex.Match(decl, "\(\s*\d+\s*,\s*(\d+)\s*\)")
        Return If(m.Success, Integer.Parse(m.Groups(1).Value), 0)
    End Function

    Public Function LengthOf(decl As String) As Integer
        Dim m = Regex.Match(If(decl, ""), "\(\s*(\d+)\s*\)")
        Return If(m.Success, Integer.Parse(m.Groups(1).Value), -1)
    End Function

    ''' <summary>A datetime as text in a CONVERT style (0, 1-14, 20-23, 100-114, 120, 121, 126).</summary>
    Public Function DateStyle(d As DateTime, style As Integer) As String
        Dim yy = If(style < 100 AndAlso style <> 20 AndAlso style <> 21 AndAlso style <> 23, "yy", "yyyy")
        Dim ampm = d.ToString("tt", Inv)
        Dim h12 = d.ToString("%h", Inv).PadLeft(2)
        Select Case style Mod 100
            Case 0 : Return d.ToString("MMM", Inv) & " " & d.Day.ToString().PadLeft(2) & " " & d.ToString("yyyy", Inv) & " " & h12 & d.ToString(":mm", Inv) & ampm
            Case 1 : Return d.ToString("MM/dd/" & yy, Inv)
            Case 2 : Return d.ToString(yy & ".MM.dd", Inv)
            Case 3 : Return d.ToString("dd/MM/" & yy, Inv)
            Case 4 : Return d.ToString("dd.MM." & yy, Inv)
            Case 5 : Return d.ToString("dd-MM-" & yy, Inv)
            Case 6 : Return d.ToString("dd MMM " & yy, Inv)
            Case 7 : Return d.ToString("MMM dd, " & yy, Inv)
            Case 8 : Return d.ToString("HH:mm:ss", Inv)
            Case 9 : Return d.ToString("MMM", Inv) & " " & d.Day.ToString().PadLeft(2) & " " & d.ToString("yyyy", Inv) & " " & h12 & d.ToString(":mm:ss:fff", Inv) & ampm
            Case 10 : Return d.ToString("MM-dd-" & yy, Inv)
            Case 11 : Return d.ToString(yy & "/MM/dd", Inv)
            Case 12 : Return d.ToString(yy & "MMdd", Inv)
            Case 13 : Return d.ToString("dd MMM yyyy HH:mm:ss:fff", Inv)
            Case 14 : Return d.ToString("HH:mm:ss:fff", Inv)
            Case 20 : Return d.ToString("yyyy-MM-dd HH:mm:ss", Inv)
            Case 21 : Return d.ToString("yyyy-MM-dd HH:mm:ss.fff", Inv)
            Case 23 : Return d.ToString("yyyy-MM-dd", Inv)
            Case 26, 27 : Return d.ToString(If(d.Millisecond = 0, "yyyy-MM-ddTHH:mm:ss", "yyyy-MM-ddTHH:mm:ss.fff"), Inv)
            ' A style without a case, such as 22, falls back to style 0 here, whereas SQL Server
            ' gives style 22 its own layout of a two-digit-year date with a 12-hour time.
            Case Else : Return DateStyle(d, 0)
        End Select
    End Function

    ''' <summary>CONVERT(type, value, style) / CAST(value AS type). srcType is the source's declared type when known.</summary>
    Public Function ConvertTo(target As String, v As Object, style As Object, srcType As String) As Object
        If IsNull(v) Then Return Nothing
        Dim k = Kind(target)
        Dim st = If(IsNull(style), -1, CInt(ToNumber(style)))
        Select Case k
            Case "text"
                Dim s As String
                Dim srcKind = Kind(srcType)
                If TypeOf v Is String AndAlso (srcKind = "datetime" OrElse (st >= 0 AndAlso srcKind = "" AndAlso IsDateLiteral(CStr(v)) AndAlso CStr(v).Contains("-"))) Then
                    Dim d = ParseDate(v)
                    s = If(d.HasValue, DateStyle(d.Value, Math.Max(st, 0)), CStr(v))
                ElseIf IsNum(v) Then
                    s = NumText(v, If(srcKind = "decimal", ScaleOf(srcType), If(srcKind = "float", -1, -1)))
                ElseIf TypeOf v Is Byte() AndAlso BaseType(target).StartsWith("n") Then
                    s = Encoding.Unicode.GetString(CType(v, Byte()))
                ElseIf TypeOf v Is Byte() Then
                    s = Encoding.UTF8.GetString(CType(v, Byte()))
                Else
                    s = CStr(v)
                End If
                Dim n = LengthOf(target)
                If n < 0 AndAlso Not target.ToLowerInvariant().Contains("max") AndAlso Not target.ToLowerInvariant().Contains("text") Then n = 30
                If n > 0 AndAlso s.Length > n Then s = s.Substring(0, n)
                Return s
            Case "int", "bigint"
                If TypeOf v Is String AndAlso BaseType(srcType) <> "" AndAlso Kind(srcType) = "bit" Then Return If(CStr(v).Trim().ToLowerInvariant() = "true", 1L, 0L)
                Dim x = ToNumber(v)
                If x Is Nothing AndAlso TypeOf v Is String AndAlso CStr(v).Trim() = "" Then Return 0L
                ' Text that is not a number gives NULL here, unlike SQL Server, whose CAST or
                ' CONVERT to int raises a conversion error for such text.
                If x Is Nothing Then Return Nothing
                Return CLng(Math.Truncate(CDbl(x)))
            Case "decimal"
                Dim x = ToNumber(v)
                If x Is Nothing AndAlso TypeOf v Is String AndAlso CStr(v).Trim() = "" Then Return 0L
                If x Is Nothing OrElse TypeOf x Is Long Then Return x
                Return Math.Round(CDbl(x), Math.Max(0, Math.Min(15, ScaleOf(target))), MidpointRounding.AwayFromZero)
            Case "float"
                Dim x = ToNumber(v)
                Return If(x Is Nothing, Nothing, CObj(CDbl(x)))
            Case "bit"
                Return BitValue(v)
            Case "datetime"
                Dim d = ParseDate(v, st = 103 OrElse st = 3 OrElse st = 104 OrElse st = 105)
                If Not d.HasValue Then Return Nothing
                If BaseType(target) = "date" Then Return DateText(d.Value.Date)
                Return DateText(d.Value)
            Case "binary"
                If TypeOf v Is String Then Return Encoding.Unicode.GetBytes(CStr(v))
                Return v
            Case Else
                If BaseType(target) = "time" Then
                    Dim d = ParseDate(v)
                    Return If(d.HasValue, d.Value.ToString("HH:mm:ss", Inv), Nothing)
                End If
                Return v
        End Select
    End Function

    Public Function BitValue(v As Object) As Object
        If IsNull(v) Then Return Nothing
        If TypeOf v Is Boolean Then Return If(CBool(v), 1L, 0L)
        If TypeOf v Is String Then
            Dim s = CStr(v).Trim().ToLowerInvariant()
            If s = "true" Then Return 1L
            If s = "false" OrElse s = "" Then Return 0L
        End If
        Dim x = ToNumber(v)
        If x Is Nothing Then Return Nothing
        Return If(CDbl(x) <> 0, 1L, 0L)
    End Function

    Public Function DatePartName(p As Object) As String
        Select Case CStr(p).Trim().ToLowerInvariant()
            Case "year", "yy", "yyyy" : Return "year"
            Case "quarter", "qq", "q" : Return "quarter"
            Case "month", "mm", "m" : Return "month"
            Case "dayofyear", "dy", "y" : Return "dayofyear"
            Case "day", "dd", "d" : Return "day"
            Case "week", "wk", "ww" : Return "week"
            Case "weekday", "dw", "w" : Return "weekday"
            Case "hour", "hh" : Return "hour"
            Case "minute", "mi", "n" : Return "minute"
            Case "second", "ss", "s" : Return "second"
            Case "millisecond", "ms" : Return "millisecond"
            Case Else : Return CStr(p).ToLowerInvariant()
        End Select
    End Function

    Public Function DatePart(part As String, d As DateTime) As Long
        Select Case part
            Case "year" : Return d.Year
            Case "quarter" : Return (d.Month - 1) \ 3 + 1
            Case "month" : Return d.Month
            Case "dayofyear" : Return d.DayOfYear
            Case "day" : Return d.Day
            Case "week" : Return Inv.Calendar.GetWeekOfYear(d, CalendarWeekRule.FirstDay, DayOfWeek.Sunday)
            ' Sunday is always 1 here, as in SQL Server under DATEFIRST 7, but SET DATEFIRST is
            ' never consulted, unlike SQL Server.
            Case "weekday" : Return CInt(d.DayOfWeek) + 1
            Case "hour" : Return d.Hour
            Case "minute" : Return d.Minute
            Case "second" : Return d.Second
            Case "millisecond" : Return d.Millisecond
            ' An unrecognised part gives 0 here, where SQL Server rejects the statement with an
            ' error.
            Case Else : Return 0
        End Select
    End Function
End Module

' ---- Functions registered with SQLite (Mono.Data.Sqlite) ----
' Each registered class only carries the SqliteFunction attribute; its code is in TsqlFunction.Code by name.

Public MustInherit Class TsqlFunction
    Inherits SqliteFunction
    Private ReadOnly fn As Func(Of Object(), Object)

    Protected Sub New()
        fn = Code(CType(Attribute.GetCustomAttribute(Me.GetType(), GetType(SqliteFunctionAttribute)), SqliteFunctionAttribute).Name)
    End Sub

    ''' <summary>An exception must not escape into SQLite, so it becomes NULL.</summary>
    Public Overrides Function Invoke(args As Object()) As Object
        ' Any error, such as a bad argument, returns NULL in this stub, where SQL Server would
        ' raise the error and stop the statement.
        Try
            Return If(fn(args), DBNull.Value)
        Catch
            Return DBNull.Value
        End Try
    End Function

    Public Shared Sub RegisterAll()
        For Each t In GetType(TsqlFunction).Assembly.GetTypes()
            If t.IsSubclassOf(GetType(TsqlFunction)) Then SqliteFunction.RegisterFunction(t)
        Next
    End Sub

    Private Shared Function Text(o As Object) As String
        Return ValueText(o)
    End Function

    Private Shared Function Int(o As Object) As Integer
        Return CInt(ToNumber(o))
    End Function

    ''' <summary>
    ''' GETDATE here is text to the whole second, while SQL Server's GETDATE keeps fractions of a
    ''' second. A negative count in SPACE or REPLICATE gives an empty string here, where SQL Server
    ''' returns NULL. A negative length in T_LEFT or T_RIGHT gives an empty string, where SQL
    ''' Server's LEFT and RIGHT raise an error.
    ''' </summary>
    Private Shared ReadOnly Code As New Dictionary(Of String, Func(Of Object(), Object)) From {
        {"PLUS", Function(a) a.Skip(1).Aggregate(a(0), AddressOf Plus)},
        {"LEN", Function(a) If(IsNull(a(0)), Nothing, CObj(CLng(Text(a(0)).TrimEnd(" "c).Length)))},
        {"ISNUMERIC", AddressOf IsNumeric},
        {"ISDATE", Function(a) If(IsNull(a(0)) OrElse IsNum(a(0)) OrElse Text(a(0)).Trim() = "" OrElse Not ParseDate(a(0)).HasValue, 0L, 1L)},
        {"GETDATE", Function(a) DateTime.Now.ToString("yyyy-MM-dd HH:mm:ss", Inv)},
        {"DATEPART", Function(a) If(ParseDate(a(1)).HasValue, CObj(DatePart(DatePartName(a(0)), ParseDate(a(1)).Value)), Nothing)},
        {"DATENAME", AddressOf DateName},
        {"DATEADD", AddressOf DateAdd},
        {"DATEDIFF", AddressOf DateDiff},
        {"T_LEFT", Function(a) If(IsNull(a(0)) OrElse IsNull(a(1)), Nothing, New String(Text(a(0)).Take(Math.Max(0, Int(a(1)))).ToArray()))},
        {"T_RIGHT", Function(a) If(IsNull(a(0)) OrElse IsNull(a(1)), Nothing, New String(Text(a(0)).Reverse().Take(Math.Max(0, Int(a(1)))).Reverse().ToArray()))},
        {"CHARINDEX", AddressOf CharIndex},
        {"SPACE", Function(a) If(IsNull(a(0)), Nothing, New String(" "c, Math.Max(0, Int(a(0)))))},
        {"REPLICATE", Function(a) If(IsNull(a(0)) OrElse IsNull(a(1)), Nothing, String.Concat(Enumerable.Repeat(Text(a(0)), Math.Max(0, Int(a(1))))))},
        {"STR", AddressOf Str},
        {"CONVERT_FN", Function(a) ConvertTo(CStr(a(0)), a(1), a(2), If(IsNull(a(3)), "", CStr(a(3))))},
        {"SQLTYPE", Function(a) If(IsNull(a(0)) OrElse CStr(a(0)).Trim() = "", "sql_variant", BaseType(CStr(a(0))))},
        {"SQLTYPELEN", AddressOf SqlTypeLen}}

    ''' <summary>SQL Server's +: adds numbers (and numeric text next to a number), concatenates text.</summary>
    Private Shared Function Plus(x As Object, y As Object) As Object
        If IsNull(x) OrElse IsNull(y) Then Return Nothing
        If Not IsNum(x) AndAlso IsNum(y) AndAlso ToNumber(x) IsNot Nothing Then x = ToNumber(x)
        If Not IsNum(y) AndAlso IsNum(x) AndAlso ToNumber(y) IsNot Nothing Then y = ToNumber(y)
        ' Non-numeric text next to a number is concatenated here, so 'abc' + 1 gives 'abc1',
        ' whereas SQL Server fails to convert 'abc' to a number and raises an error.
        If Not (IsNum(x) AndAlso IsNum(y)) Then Return Text(x) & Text(y)
        If TypeOf x Is Long AndAlso TypeOf y Is Long Then
            Dim l = CLng(x), m = CLng(y)
            If (m > 0 AndAlso l <= Long.MaxValue - m) OrElse (m <= 0 AndAlso l >= Long.MinValue - m) Then Return l + m
        End If
        ' Two bigints whose sum overflows Long fall through to Double here, so Long.MaxValue + 1
        ' gives about 9.22E+18, where SQL Server raises an arithmetic overflow error.
        Return CDbl(x) + CDbl(y)
    End Function

    Private Shared Function IsNumeric(a As Object()) As Object
        If IsNull(a(0)) OrElse TypeOf a(0) Is Byte() Then Return 0L
        If IsNum(a(0)) Then Return 1L
        Dim s = CStr(a(0)).Trim(), d As Double
        If s = "-" OrElse s = "+" OrElse s = "." OrElse s = "$" Then Return 1L
        If s.StartsWith("$") Then s = s.Substring(1)
        Return If(s <> "" AndAlso Double.TryParse(s, NumberStyles.Float Or NumberStyles.AllowThousands, Inv, d), 1L, 0L)
    End Function

    Private Shared Function DateName(a As Object()) As Object
        Dim d = ParseDate(a(1))
        If Not d.HasValue Then Return Nothing
        Select Case DatePartName(a(0))
            Case "month" : Return d.Value.ToString("MMMM", Inv)
            Case "weekday" : Return d.Value.ToString("dddd", Inv)
            Case Else : Return DatePart(DatePartName(a(0)), d.Value).ToString(Inv)
        End Select
    End Function

    Private Shared Function DateAdd(a As Object()) As Object
        Dim d = ParseDate(a(2)), n = ToNumber(a(1))
        If Not d.HasValue OrElse n Is Nothing Then Return Nothing
        Dim i = CInt(Math.Truncate(CDbl(n))), x = d.Value
        Select Case DatePartName(a(0))
            Case "year" : x = x.AddYears(i)
            Case "quarter" : x = x.AddMonths(3 * i)
            Case "month" : x = x.AddMonths(i)
            Case "week" : x = x.AddDays(7 * i)
            Case "hour" : x = x.AddHours(i)
            Case "minute" : x = x.AddMinutes(i)
            Case "second" : x = x.AddSeconds(i)
            Case "millisecond" : x = x.AddMilliseconds(i)
            Case Else : x = x.AddDays(i)
        End Select
        Return DateText(x)
    End Function

    Private Shared Function DateDiff(a As Object()) As Object
        Dim d1 = ParseDate(a(1)), d2 = ParseDate(a(2))
        If Not d1.HasValue OrElse Not d2.HasValue Then Return Nothing
        Dim x = d1.Value, y = d2.Value
        Select Case DatePartName(a(0))
            Case "year" : Return CLng(y.Year - x.Year)
            Case "quarter" : Return CLng((y.Year - x.Year) * 4 + (y.Month - 1) \ 3 - (x.Month - 1) \ 3)
            Case "month" : Return CLng((y.Year - x.Year) * 12 + y.Month - x.Month)
            Case "week" : Return CLng(Math.Floor((y.Date.AddDays(-CInt(y.DayOfWeek)) - x.Date.AddDays(-CInt(x.DayOfWeek))).TotalDays / 7))
            Case "hour" : Return CLng(Math.Floor((y.Date.AddHours(y.Hour) - x.Date.AddHours(x.Hour)).TotalHours))
            Case "minute" : Return CLng(Math.Floor((y.AddSeconds(-y.Second) - x.AddSeconds(-x.Second)).TotalMinutes))
            ' Whole elapsed seconds are counted, so 00:00:00.900 to 00:00:01.100 gives Floor(0.2)
            ' = 0 here, whereas SQL Server counts second boundaries crossed and gives 1.
            Case "second" : Return CLng(Math.Floor((y - x).TotalSeconds))
            ' Millisecond and unknown parts land here and count days, whereas SQL Server counts
            ' milliseconds for millisecond and rejects an unknown part.
            Case Else : Return CLng((y.Date - x.Date).TotalDays)
        End Select
    End Function

    Private Shared Function CharIndex(a As Object()) As Object
        If a.Length < 2 OrElse IsNull(a(0)) OrElse IsNull(a(1)) Then Return Nothing
        Dim f = Text(a(0)), s = Text(a(1))
        Dim start = If(a.Length > 2 AndAlso Not IsNull(a(2)), Math.Max(1, Int(a(2))), 1)
        If start > s.Length Then Return 0L
        Return CLng(s.IndexOf(f, start - 1, StringComparison.OrdinalIgnoreCase) + 1)
    End Function

    Private Shared Function Str(a As Object()) As Object
        Dim x = ToNumber(a(0))
        If x Is Nothing Then Return Nothing
        Dim len = If(a.Length > 1, Int(a(1)), 10), dec = If(a.Length > 2, Int(a(2)), 0)
        Dim s = Math.Round(CDbl(x), dec, MidpointRounding.AwayFromZero).ToString("F" & dec, Inv)
        Return If(s.Length > len, New String("*"c, len), s.PadLeft(len))
    End Function

    ''' <summary>CHARACTER_MAXIMUM_LENGTH of INFORMATION_SCHEMA.COLUMNS (-1 for max).</summary>
    Private Shared Function SqlTypeLen(a As Object()) As Object
        If IsNull(a(0)) OrElse Kind(CStr(a(0))) <> "text" Then Return Nothing
        Dim n = LengthOf(CStr(a(0)))
        ' text and ntext give -1 here, while SQL Server's INFORMATION_SCHEMA reports 2147483647
        ' for text and 1073741823 for ntext, keeping -1 for the max types.
        If n >= 1073741823 OrElse CStr(a(0)).ToLowerInvariant().Contains("text") Then Return -1L
        Return If(n < 0, 1L, CLng(n))
    End Function
End Class

<SqliteFunction(Name:="PLUS", Arguments:=-1, FuncType:=FunctionType.Scalar)> Public Class FnPlus : Inherits TsqlFunction : End Class
<SqliteFunction(Name:="LEN", Arguments:=1, FuncType:=FunctionType.Scalar)> Public Class FnLen : Inherits TsqlFunction : End Class
<SqliteFunction(Name:="ISNUMERIC", Arguments:=1, FuncType:=FunctionType.Scalar)> Public Class FnIsNumeric : Inherits TsqlFunction : End Class
<SqliteFunction(Name:="ISDATE", Arguments:=1, FuncType:=FunctionType.Scalar)> Public Class FnIsDate : Inherits TsqlFunction : End Class
<SqliteFunction(Name:="GETDATE", Arguments:=0, FuncType:=FunctionType.Scalar)> Public Class FnGetDate : Inherits TsqlFunction : End Class
<SqliteFunction(Name:="DATEPART", Arguments:=2, FuncType:=FunctionType.Scalar)> Public Class FnDatePart : Inherits TsqlFunction : End Class
<SqliteFunction(Name:="DATENAME", Arguments:=2, FuncType:=FunctionType.Scalar)> Public Class FnDateName : Inherits TsqlFunction : End Class
<SqliteFunction(Name:="DATEADD", Arguments:=3, FuncType:=FunctionType.Scalar)> Public Class FnDateAdd : Inherits TsqlFunction : End Class
<SqliteFunction(Name:="DATEDIFF", Arguments:=3, FuncType:=FunctionType.Scalar)> Public Class FnDateDiff : Inherits TsqlFunction : End Class
<SqliteFunction(Name:="T_LEFT", Arguments:=2, FuncType:=FunctionType.Scalar)> Public Class FnLeft : Inherits TsqlFunction : End Class
<SqliteFunction(Name:="T_RIGHT", Arguments:=2, FuncType:=FunctionType.Scalar)> Public Class FnRight : Inherits TsqlFunction : End Class
<SqliteFunction(Name:="CHARINDEX", Arguments:=-1, FuncType:=FunctionType.Scalar)> Public Class FnCharIndex : Inherits TsqlFunction : End Class
<SqliteFunction(Name:="SPACE", Arguments:=1, FuncType:=FunctionType.Scalar)> Public Class FnSpace : Inherits TsqlFunction : End Class
<SqliteFunction(Name:="REPLICATE", Arguments:=2, FuncType:=FunctionType.Scalar)> Public Class FnReplicate : Inherits TsqlFunction : End Class
<SqliteFunction(Name:="STR", Arguments:=-1, FuncType:=FunctionType.Scalar)> Public Class FnStr : Inherits TsqlFunction : End Class
<SqliteFunction(Name:="CONVERT_FN", Arguments:=4, FuncType:=FunctionType.Scalar)> Public Class FnConvert : Inherits TsqlFunction : End Class
<SqliteFunction(Name:="SQLTYPE", Arguments:=1, FuncType:=FunctionType.Scalar)> Public Class FnSqlType : Inherits TsqlFunction : End Class
<SqliteFunction(Name:="SQLTYPELEN", Arguments:=1, FuncType:=FunctionType.Scalar)> Public Class FnSqlTypeLen : Inherits TsqlFunction : End Class
