''' <summary>
''' Pictures and documents kept in image columns (the photo, resume and proof files of
''' ACCOUNT_INFO and ACCOUNT_INFO_DETAILED, the account photo of MASTER_ACCOUNT_II and the product
''' photo of PRODUCT_INFO), and the SMS hook of the account windows.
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
    ''' Sends the SMS of a window (ModuleName, e.g. "MASTER_ACCOUNT") of the given Kind about the
    ''' record ID. No SMS gateway is set up yet, so nothing is sent.
    ''' </summary>
    Public Sub Send_sms(ByVal ModuleName As String, ByVal Kind As String, ByVal ID As String)
    End Sub

    ''' <summary>
    ''' Opens the account editor ACCOUNT_INFO on account ID (0: a new account of PartyType/AccountType,
    ''' its name proposed as Name) and, when it is saved, writes the account's name and ID into
    ''' Target.Text and Target.Tag (PRODUCT_INFO_II's supplier F5). Issue 6 writes the account jobs;
    ''' this is the plainest form its caller needs until then.
    ''' </summary>
    Public Sub EDIT_ACCOUNT(ByVal Target As Control, ByVal ID As Integer, ByVal PartyType As String, ByVal AccountType As Integer, ByVal Name As String)
        Using OBJ As New ACCOUNT_INFO
            OBJ.IDTxt.Text = ID : OBJ.PartyTypeTxt.Text = PartyType : OBJ.PartyTypeTxt.Tag = AccountType
            AddHandler OBJ.Shown, Sub() If OBJ.NameTxt.Text = "" Then OBJ.NameTxt.Text = Name
            If OBJ.ShowDialog = DialogResult.OK Then Target.Text = OBJ.NameTxt.Text : Target.Tag = OBJ.IDTxt.Text
        End Using
    End Sub
End Module
