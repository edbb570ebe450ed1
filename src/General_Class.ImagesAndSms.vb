''' <summary>
''' Pictures and documents kept in image columns (the photo, resume and proof files of
''' ACCOUNT_INFO and ACCOUNT_INFO_DETAILED, the account photo of MASTER_ACCOUNT_II and the product
''' photo of PRODUCT_INFO), and the SMS of the account windows.
''' </summary>
Partial Public Module General_Class

    ''' <summary>
    ''' The picture held in an image column value (its bytes), as an Image for PictureBox.Image or
    ''' BackgroundImage; Nothing for NULL, no bytes or bytes that are not a picture.
    ''' </summary>
    Public Function Get_Image(ByVal Value As Object) As Image
        Dim Bytes() As Byte = TryCast(Value, Byte())
        If Bytes Is Nothing OrElse Bytes.Length = 0 Then Return Nothing
        Try
            ' A copy is returned, so the picture does not depend on the stream closed here.
            Using Stream As New IO.MemoryStream(Bytes), Picture As Image = Image.FromStream(Stream)
                Return New Bitmap(Picture)
            End Using
        Catch ex As Exception
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Stores the bytes of the file FilePath in the image column Column of the row(s) of Table that
    ''' WhereClause selects (e.g. "ID=5"). A file larger than MaxBytes is refused with a message; a
    ''' picture (IsDocument False) must also open as a picture, while a document may be any file.
    ''' </summary>
    Public Sub WriteImage(ByVal FilePath As String, ByVal Column As String, ByVal WhereClause As String, ByVal Table As String, ByVal IsDocument As Boolean, ByVal MaxBytes As Long)
        If FilePath = "" Then Exit Sub
        Dim FileName As String = IO.Path.GetFileName(FilePath)
        Try
            Dim Size As Long = New IO.FileInfo(FilePath).Length
            If Size > MaxBytes Then
                MsgBox(FileName & " is " & Size & " bytes; files larger than " & MaxBytes & " bytes are not stored.", MsgBoxStyle.Exclamation)
                Exit Sub
            End If
            Dim Bytes() As Byte = IO.File.ReadAllBytes(FilePath)
            If Not IsDocument AndAlso Get_Image(Bytes) Is Nothing Then
                MsgBox(FileName & " is not a picture; it is not stored.", MsgBoxStyle.Exclamation)
                Exit Sub
            End If
            Using Cmd As New SqlCommand("UPDATE [" & Table & "] SET [" & Column & "]=@Data WHERE " & WhereClause, Con_Open)
                Cmd.Parameters.Add("@Data", SqlDbType.Image).Value = Bytes
                Cmd.ExecuteNonQuery()
            End Using
        Catch ex As Exception
            MsgBox(FileName & " could not be stored: " & ex.Message, MsgBoxStyle.Exclamation)
        End Try
    End Sub

    ''' <summary>
    ''' Sends the SMS of a window (ModuleName "MASTER_ACCOUNT": the account browser's Send Sms and the
    ''' account editor) about the account ID: its name and balance, to its Phone1, through the SMS
    ''' gateway at My.Settings.SmsGateway (an HTTP POST of the fields "to" and "text"). Kind names a
    ''' message kind; "None" is the plain balance message. The user is told whether it went.
    ''' </summary>
    Public Sub Send_sms(ByVal ModuleName As String, ByVal Kind As String, ByVal ID As String)
        Dim Name As String = "", Phone As String = "", Balance As Decimal = 0
        Try
            Using Cmd As New SqlCommand("SELECT Name, Phone1, Balance FROM Master_Account WHERE ID=@ID", Con_Open)
                Cmd.Parameters.AddWithValue("@ID", CInt(Val(ID)))
                Using Reader As SqlDataReader = Cmd.ExecuteReader()
                    If Reader.Read() Then
                        Name = Convert.ToString(Reader("Name"))
                        Phone = Convert.ToString(Reader("Phone1")).Trim
                        If Not IsDBNull(Reader("Balance")) Then Balance = CDec(Reader("Balance"))
                    End If
                End Using
            End Using
            If Phone = "" Then
                MsgBox("No phone number for " & If(Name = "", "this account", Name) & "; no SMS sent.", MsgBoxStyle.Exclamation)
                Exit Sub
            End If
            Dim Message As String = "Dear " & Name & ", your balance is " & Balance.ToString("0.00")
            Using Client As New Net.WebClient
                Client.UploadValues(My.Settings.SmsGateway, New Specialized.NameValueCollection From {{"to", Phone}, {"text", Message}})
            End Using
            MsgBox("SMS sent to " & Phone, MsgBoxStyle.Information)
        Catch ex As Exception
            MsgBox("The SMS could not be sent: " & ex.Message, MsgBoxStyle.Exclamation)
        End Try
    End Sub
End Module
