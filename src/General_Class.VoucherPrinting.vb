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
    ''' Prints voucher VNo of type BillType (the bill clearing's Print and Reprint) as the text lines of
    ''' VoucherLines, or for BillType "daybook" (the day book's Print) the entry of DaybookLines, on the
    ''' printer of My.Settings.PRINTER1 or, when none is set, the default printer. Flag is not used
    ''' (every caller passes False). A voucher or entry that is not stored prints nothing.
    ''' </summary>
    Public Sub Set_PrintInfo(ByVal BillType As String, ByVal VNo As String, ByVal Flag As Boolean)
        Dim Lines As List(Of String) = If(BillType = "daybook", DaybookLines(VNo), VoucherLines(BillType, VNo))
        If Lines.Count > 0 Then PrintLines(Lines, BillType & " " & VNo)
    End Sub

    ''' <summary>
    ''' The day-book entry that the day book's Print names by its date as dd/MM/yyyy followed by its
    ''' S.No (the grid row number; "15/12/20262" is entry 2 of 15 December 2026), as text lines 48
    ''' characters wide: company, title, S.No and date, then the columns the day book shows (debit and
    ''' credit account, amount, narrations). Empty when it is not stored.
    ''' </summary>
    Public Function DaybookLines(ByVal VNo As String) As List(Of String)
        Dim Entry As DataTable = ParameterTable("SELECT (SELECT Name FROM Master_Account WHERE ID=D.Debitaccount) AS Debit, (SELECT Name FROM Master_Account WHERE ID=D.Creditaccount) AS Credit, Amount, Narrations FROM Daybook_Entry D WHERE Date=@Date AND SNo=@SNo",
                                                "@Date", Date.ParseExact(VNo.Substring(0, 10), "dd/MM/yyyy", Globalization.CultureInfo.InvariantCulture), "@SNo", CInt(Val(VNo.Substring(10))))
        If Entry.Rows.Count = 0 Then Return New List(Of String)
        Dim Lines As List(Of String) = PrintHeading(MAINFORM.CompanyName.Text, "DAY BOOK")
        Lines.Add(String.Format("{0,-28}{1,20}", "S.No  : " & VNo.Substring(10), "Date: " & VNo.Substring(0, 10)))
        Lines.Add(New String("-"c, 48))
        Lines.Add("Debit account  : " & Convert.ToString(Entry.Rows(0)("Debit")))
        Lines.Add("Credit account : " & Convert.ToString(Entry.Rows(0)("Credit")))
        Lines.Add(String.Format("Amount         : {0:0.00}", Val(Entry.Rows(0)("Amount"))))
        Lines.Add("Narrations     : " & Convert.ToString(Entry.Rows(0)("Narrations")))
        Return Lines
    End Function

    ''' <summary>
    ''' A bill-clearing voucher (Cash_Header and its Cash_Body rows) as fixed-width text lines, 48
    ''' characters wide: company, voucher type, number, date, party and cash/bank account, then one
    ''' line per bill settled (bill number, mode, amount) and the total. Empty when it is not stored.
    ''' </summary>
    Public Function VoucherLines(ByVal BillType As String, ByVal VNo As String) As List(Of String)
        Dim Head As DataTable = ParameterTable("SELECT Date, NetAmount, (SELECT Name FROM Master_Account WHERE ID=CH.Account) AS Party, (SELECT Name FROM Master_Account WHERE ID=CH.Contra) AS Contra, (SELECT Name FROM Master_Company WHERE ID=CH.Company) AS Company FROM Cash_Header CH WHERE VNo=@VNo AND Type=@Type", "@VNo", VNo, "@Type", BillType)
        If Head.Rows.Count = 0 Then Return New List(Of String)
        Dim Rule As New String("-"c, 48)
        Dim Lines As List(Of String) = PrintHeading(Convert.ToString(Head.Rows(0)("Company")), BillType & " VOUCHER")
        Lines.Add(String.Format("{0,-28}{1,20}", "VNo   : " & VNo, "Date: " & Format(CDate(Head.Rows(0)("Date")), "dd/MM/yyyy")))
        Lines.Add("Party : " & Convert.ToString(Head.Rows(0)("Party")))
        Lines.Add("By    : " & Convert.ToString(Head.Rows(0)("Contra")))
        Lines.Add(Rule)
        Lines.Add(String.Format("{0,-4}{1,-16}{2,-10}{3,18}", "No", "Bill No", "Mode", "Amount"))
        Dim Body As DataTable = ParameterTable("SELECT TowardsVNo, Comment3, NetAmount FROM Cash_Body WHERE VNo=@VNo AND Type=@Type ORDER BY ID", "@VNo", VNo, "@Type", BillType)
        For I As Integer = 0 To Body.Rows.Count - 1
            Lines.Add(String.Format("{0,-4}{1,-16}{2,-10}{3,18:0.00}", I + 1, Body.Rows(I)("TowardsVNo"), Body.Rows(I)("Comment3"), Val(Body.Rows(I)("NetAmount"))))
        Next
        Lines.Add(Rule)
        Lines.Add(String.Format("{0,30}{1,18:0.00}", "Total", Val(Head.Rows(0)("NetAmount"))))
        Return Lines
    End Function

    ''' <summary>The start of a 48-character printout: each title centred, then a rule.</summary>
    Private Function PrintHeading(ByVal ParamArray Titles() As String) As List(Of String)
        Dim Lines As New List(Of String)
        For Each Title As String In Titles
            Lines.Add(Title.PadLeft((48 + Title.Length) \ 2))
        Next
        Lines.Add(New String("-"c, 48))
        Return Lines
    End Function

    ''' <summary>The rows of SSQL, its @parameters given as name, value pairs.</summary>
    Private Function ParameterTable(ByVal SSQL As String, ByVal ParamArray NamesAndValues() As Object) As DataTable
        Dim DT As New DataTable
        Using Cmd As New SqlCommand(SSQL, Con_Open)
            For I As Integer = 0 To NamesAndValues.Length - 2 Step 2
                Cmd.Parameters.AddWithValue(CStr(NamesAndValues(I)), NamesAndValues(I + 1))
            Next
            Using DA As New SqlDataAdapter(Cmd)
                DA.Fill(DT)
            End Using
        End Using
        Return DT
    End Function

    ''' <summary>
    ''' Prints text lines in a fixed-width font, on as many pages as they need, on the printer of
    ''' My.Settings.PRINTER1 (the default printer when it names none); a failure is shown as a message.
    ''' </summary>
    Public Sub PrintLines(ByVal Lines As List(Of String), ByVal Title As String)
        Dim TextFont As New Font(FontFamily.GenericMonospace, 10)
        Dim NextLine As Integer = 0
        Using Doc As New Printing.PrintDocument With {.DocumentName = Title}
            AddHandler Doc.PrintPage, Sub(sender As Object, e As Printing.PrintPageEventArgs)
                                          Dim Y As Single = e.MarginBounds.Top
                                          Dim LineHeight As Single = TextFont.GetHeight(e.Graphics)
                                          Do While NextLine < Lines.Count AndAlso Y + LineHeight <= e.MarginBounds.Bottom
                                              e.Graphics.DrawString(Lines(NextLine), TextFont, Brushes.Black, e.MarginBounds.Left, Y)
                                              Y += LineHeight
                                              NextLine += 1
                                          Loop
                                          e.HasMorePages = NextLine < Lines.Count
                                      End Sub
            Try
                ' The setting's default is the text "" (two quotes), which names no printer either.
                Dim Printer As String = Convert.ToString(My.Settings.PRINTER1).Trim(""""c, " "c)
                If Printer <> "" Then Doc.PrinterSettings.PrinterName = Printer
                Doc.Print()
            Catch ex As Exception
                MsgBox("Printing failed: " & ex.Message)
            End Try
        End Using
    End Sub
End Module
