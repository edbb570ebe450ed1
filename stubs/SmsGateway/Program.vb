' Stand-in for an SMS gateway, used because none can be had here. It takes what an HTTP SMS
' gateway takes: a POST (form fields "to" and "text") to its address, and answers "OK". Instead of
' sending, it appends each message to its log (one line: phone, a tab, the text, with line breaks
' as spaces). A GET answers the log. Address and log are set in App.config.
'   mono SmsGateway.exe

Module Program
    Sub Main()
        Dim Prefix As String = If(ConfigurationManager.AppSettings("Prefix"), "http://127.0.0.1:8086/sms/")
        Dim LogFile As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, If(ConfigurationManager.AppSettings("Log"), "sent.log"))
        Dim Listener As New HttpListener
        Listener.Prefixes.Add(Prefix)
        Listener.Start()
        Console.WriteLine("listening on " & Prefix)
        Do
            Dim Context As HttpListenerContext = Listener.GetContext()
            Dim Answer As String = "OK"
            Try
                If Context.Request.HttpMethod = "POST" Then
                    Dim Body As String
                    Using Reader As New StreamReader(Context.Request.InputStream, Text.Encoding.UTF8)
                        Body = Reader.ReadToEnd()
                    End Using
                    Dim Fields = Web.HttpUtility.ParseQueryString(Body)
                    If String.IsNullOrEmpty(Fields("to")) Then Throw New ArgumentException("no phone number (to)")
                    Dim Line As String = Fields("to") & vbTab & Convert.ToString(Fields("text")).Replace(vbCr, " ").Replace(vbLf, " ")
                    File.AppendAllText(LogFile, Line & vbLf, Text.Encoding.UTF8)
                    Console.WriteLine(Line)
                Else
                    Answer = If(File.Exists(LogFile), File.ReadAllText(LogFile, Text.Encoding.UTF8), "")
                End If
            Catch ex As Exception
                Context.Response.StatusCode = 400
                Answer = ex.Message
            End Try
            Dim Bytes() As Byte = Text.Encoding.UTF8.GetBytes(Answer)
            Context.Response.ContentType = "text/plain; charset=utf-8"
            Context.Response.OutputStream.Write(Bytes, 0, Bytes.Length)
            Context.Response.Close()
        Loop
    End Sub
End Module
