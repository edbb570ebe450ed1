''' <summary>
''' Voucher numbering and the printing entry points of module General_Class.
''' </summary>
Partial Public Module General_Class
    ''' <summary>
    ''' The next voucher number of a voucher type, e.g. InvoiceID("BILLAMOUNT_31", "CASH_HEADER", "",
    ''' "", 0, "") gives "BA-4" when BA-1 to BA-3 are in Cash_Header. VoucherType is "TYPE_id", id
    ''' being the voucher type's Master_Account row (as MAINFORM builds TSType.Text). Prefix "" takes
    ''' that row's ShortName, or when it is empty the initials of its Name ("BILL AMOUNT" gives "BA").
    ''' Numbers are Prefix-n; n is one more than the highest n in TableName (VNoField, "" = VNo)
    ''' and than StartNo. Condition is an extra " and ..." WHERE fragment on TableName.
    ''' </summary>
    Public Function InvoiceID(ByVal VoucherType As String, ByVal TableName As String, ByVal Prefix As String, ByVal VNoField As String, ByVal StartNo As Integer, ByVal Condition As String) As String
        If VNoField = "" Then VNoField = "VNo"
        If Prefix = "" Then Prefix = VoucherPrefix(VoucherType)
        Dim LastNo As Integer = Math.Max(StartNo, 0)
        Try
            Using Cmd As New SqlCommand("SELECT [" & VNoField & "] FROM [" & TableName & "] WHERE [" & VNoField & "] LIKE @Pattern" & Condition, Con_Open)
                Cmd.Parameters.AddWithValue("@Pattern", Prefix & "-%")
                Using Reader As SqlDataReader = Cmd.ExecuteReader()
                    While Reader.Read()
                        Dim No As Integer
                        Dim VNo As String = Convert.ToString(Reader(0))
                        If VNo.Length > Prefix.Length + 1 AndAlso Integer.TryParse(VNo.Substring(Prefix.Length + 1), No) Then LastNo = Math.Max(LastNo, No)
                    End While
                End Using
            End Using
        Catch ex As Exception
        End Try
        Return Prefix & "-" & (LastNo + 1)
    End Function

    ''' <summary>The ShortName of the voucher type's Master_Account row, or the initials of its Name, or of the type.</summary>
    Private Function VoucherPrefix(ByVal VoucherType As String) As String
        Dim Name As String = VoucherType
        Dim At As Integer = VoucherType.LastIndexOf("_")
        If At >= 0 Then
            Name = VoucherType.Substring(0, At)
            Try
                Using Cmd As New SqlCommand("SELECT ShortName, Name FROM Master_Account WHERE ID=@ID", Con_Open)
                    Cmd.Parameters.AddWithValue("@ID", CInt(Val(VoucherType.Substring(At + 1))))
                    Using Reader As SqlDataReader = Cmd.ExecuteReader()
                        If Reader.Read() Then
                            If Convert.ToString(Reader(0)).Trim <> "" Then Return Convert.ToString(Reader(0)).Trim.ToUpper
                            If Convert.ToString(Reader(1)).Trim <> "" Then Name = Convert.ToString(Reader(1))
                        End If
                    End Using
                End Using
            Catch ex As Exception
            End Try
        End If
        Dim Initials As String = ""
        For Each Word As String In Name.Split(New Char() {" "c, "_"c}, StringSplitOptions.RemoveEmptyEntries)
            Initials &= Word.Substring(0, 1)
        Next
        If Initials.Length = 1 AndAlso Name.Trim.Length > 1 Then Initials = Name.Trim.Substring(0, 2)
        Return If(Initials = "", "V", Initials.ToUpper)
    End Function

    ''' <summary>
    ''' Prints voucher VNo of type BillType (the bill clearing's and the daybook's Print/Reprint).
    ''' Only the shape for now: printing comes with a later issue.
    ''' </summary>
    Public Sub Set_PrintInfo(ByVal BillType As String, ByVal VNo As String, ByVal Flag As Boolean)
    End Sub
End Module
