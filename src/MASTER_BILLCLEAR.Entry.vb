Imports System.Drawing.Printing
Imports System.Windows.Forms.DataGridViewColumn
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared

Partial Public Class MASTER_BILLCLEAR
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Loads a stored voucher, meaning every Cash_Body row with this VNo, into the grid. The header
    ''' account and contra come from Cash_Header through subqueries. Each row's invoice value, paid
    ''' and balance are sums over balancevoucher for that row's TowardsVNo. Rowsummary runs once per
    ''' row with "NO", and Summary then totals the whole grid.
    ''' </summary>
    Public Sub Setgetinfo(ByVal BillNo As String)
        Dim DTCHEADER As New DataTable
        PGrid.Rows.Clear()
        DTCHEADER = Get_Datatable("Select ID,COMMENT3 AS Mode,Billingtime,IsNull(BV.Discount,0) as Discount,TowardsVNo,Contra,Account,(Select Account From Cash_Header Where VNo=bv.VNo) as HAccount,(Select Contra From Cash_Header Where VNo=bv.VNo) as HContra,(Select Name From Master_Account Where ID=bv.account) as AccountName,(Select Name From Master_Account Where ID=bv.contra) as ContraName,(Select Sum(Invoicevalue) from balancevoucher where vno=bv.towardsvno) as invoicevalue,(Select Sum(balance) from balancevoucher where vno=bv.towardsvno) as balance,(Select Sum(paid) from balancevoucher where vno=bv.towardsvno) as paid,VNo,Date,ISNull(Amount,0) as Amount, ISNull(Netamount,0) as Netamount ,comment1,comment2 FROM Cash_Body bv where vno='" & Replace(BillNo, "'", "''") & "'")
        For I = 0 To DTCHEADER.Rows.Count - 1
            ' Account and contra are the same on every row of one voucher, so only the first row
            ' sets them and the account name.
            If I = 0 Then
                TAccount.Tag = DTCHEADER.Rows(0).Item("HAccount")
                Accountxt.Tag = DTCHEADER.Rows(0).Item("HContra")
                TAccount.Text = SingleString("Select Name From Master_Account Where  ID= '" & TAccount.Tag & "' ")
                set_accounttxt(Accountxt.Tag)
            End If
            PGrid.Rows.Add()
            TVNo.Text = DTCHEADER.Rows(I).Item("VNo")
            ' The date is shown day-first. DateValue keeps the same date for Search and Save,
            ' which format it month-first for SQL. Both read row 0.
            TDate.Text = Format(CDate(DTCHEADER.Rows(0).Item("Date")), "dd/MM/yyyy")
            DateValue = CDate(Format(CDate(DTCHEADER.Rows(0).Item("Date")), "MM/dd/yyyy"))
            ' The row Tag holds the Cash_Body ID of the loaded line.
            PGrid.Rows(I).Tag = DTCHEADER.Rows(I).Item("ID")
            Try
                ' A null or unformattable billing time throws, and the empty Catch leaves the
                ' tooltip unset.
                PGrid.Rows(I).Cells("MODE").ToolTipText = Format(DTCHEADER.Rows(I).Item("Billingtime"), "hh:mm:ss ttt")
            Catch ex As Exception
            End Try
            PGrid.Rows(I).Cells("MODE").Value = DTCHEADER.Rows(I).Item("MODE")
            PGrid.Rows(I).Cells("VNO").Value = DTCHEADER.Rows(I).Item("TowardsVNo")
            PGrid.Rows(I).Cells(Discount.Name).Value = DTCHEADER.Rows(I).Item("Discount")
            PGrid.Rows(I).Cells(Receipt.Name).Value = DTCHEADER.Rows(I).Item("Amount")
            PGrid.Rows(I).Cells("Netamount").Value = DTCHEADER.Rows(I).Item("Netamount")
            PGrid.Rows(I).Cells("AMOUNT").Value = DTCHEADER.Rows(I).Item("InvoiceValue")
            ' PAID shows what was paid on the bill apart from this voucher: the summed paid minus
            ' this row's own net amount. For example, paid 500 that includes this row's 200 shows
            ' 300, so CellEndEdit can add the net amount back without counting it twice.
            PGrid.Rows(I).Cells("PAID").Value = DTCHEADER.Rows(I).Item("PAID") - Val(DTCHEADER.Rows(I).Item("Netamount"))
            ' The bill balance is kept in the cell's Tag rather than shown as its value.
            PGrid.Rows(I).Cells("BALANCE").Tag = Val(DTCHEADER.Rows(I).Item("BALANCE"))
            Try
                If COMMENT2.Visible = True Then
                    ' Only when the COMMENT2 column is visible, it gets a day-first date (SQL
                    ' style 103) from balancevoucher for this voucher's VNo where the balance is
                    ' above zero.
                    PGrid.Rows(I).Cells(COMMENT2.Name).Value = SingleString("select Convert(Nvarchar(20),Date,103) from balancevoucher Where VNo='" & DTCHEADER.Rows(I).Item("VNo") & "' And Balance>0")
                End If
            Catch ex As Exception
            End Try
            Try
                If IsDBNull(DTCHEADER.Rows(I).Item("Billingtime")) = False Then
                    ' After the loop, Billingtime holds the billing time of the last row whose
                    ' time is not null.
                    Billingtime = DTCHEADER.Rows(I).Item("Billingtime")
                End If
            Catch ex As Exception
            End Try
            Try
                PGrid.Rows(I).Cells("COMMENT1").Value = DTCHEADER.Rows(I).Item("COMMENT1")
                PGrid.Rows(I).Cells("COMMENT2").Value = DTCHEADER.Rows(I).Item("COMMENT2")
            Catch ex As Exception
            End Try
            Rowsummary(I, "NO")
        Next
        Summary()
    End Sub
    ''' <summary>
    ''' Opens the account search limited to non-group accounts of type 3 and 4, plus 6 unless
    ''' STOP_STAFF_SEARCH_CASH is 1 or -1 (Math.Abs). The per-user option "Usercashsearch" plus the
    ''' user ID narrows this to 3 alone for "Customer" or 4 alone for "Supplier". On OK the account
    ''' is set and its balance refreshed; the damaged-return count is refreshed even on Cancel.
    ''' </summary>
    Public Sub Accountinfo()
        Using Searchdiag As New SEARCHDIALOG
            Searchdiag.Tag = "ACCOUNT" ''ACCOUNTTYPE 1 CASH/2 BANK/3/Customer''4 SUPPLIER
            Dim SlCondtion As String
            Dim StopSearch As Integer = 0
            ' The leading comma lets this splice straight after "3,4". A blank instead gives
            ' "in(3,4  )".
            Dim StaffSearch As String = ",6"
            Try
                ' A missing or non-numeric option throws or gives 0, leaving StopSearch at 0, so
                ' staff accounts stay searchable.
                StopSearch = Math.Abs(Val(MAINFORM.GENERAL_OPTIONS_1("STOP_STAFF_SEARCH_CASH")))
            Catch ex As Exception
            End Try
            If StopSearch = 1 Then StaffSearch = " "
            Dim DEFAULT_SERVICE_SEARCH_CASHBILL As String = MAINFORM.GENERAL_OPTIONS_1("Usercashsearch" & MAINFORM.Username.Tag.ToString)

            SlCondtion = "  accounttype in(3,4 " & StaffSearch & ") "
            If DEFAULT_SERVICE_SEARCH_CASHBILL = "Customer" Then
                SlCondtion = " accounttype in(3)"
            ElseIf DEFAULT_SERVICE_SEARCH_CASHBILL = "Supplier" Then
                SlCondtion = " accounttype in(4)"
            End If
            ' The search filter is passed as an SQL fragment that begins with "and".
            Searchdiag.AccessibleDescription = " and ISGroup=0 and " & SlCondtion
            If Searchdiag.ShowDialog = Windows.Forms.DialogResult.OK Then
                TAccount.Tag = Searchdiag.SEARCHTXT.Tag
                TAccount.Text = Searchdiag.SEARCHTXT.Text
                SetBalanceInfo()
            End If
            Try
                ' Counts this account's damaged-return bills whose TowardsVNo is not "Cleared",
                ' leaving out accounts of type 1. A failed query leaves the label as it was.
                Dim TotDamageReturn As Integer = SingleInteger("Select Count(*) from Damaged_Header H  Where TowardsVNo<>'Cleared' And (Select AccountType from Master_Account Where ID=H.Account )<>1 And Account='" & Val(TAccount.Tag) & "' ", False)
                LDamagereturn.Text = TotDamageReturn & " Bills"
            Catch ex As Exception
            End Try
        End Using
    End Sub
    Private Sub TAccount_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles TAccount.KeyDown
        ' F5 does nothing here, and Enter moves focus on to the grid.
        If e.KeyCode = Keys.F5 Then Exit Sub
        If e.KeyCode = Keys.Enter Then PGrid.Focus()
    End Sub
    ''' <summary>
    ''' Only Netamount edits are checked: earlier paid plus the new net amount must stay between 0
    ''' and the invoice value. For example, with invoice 1000 and paid 700, entering 400 gives 1100,
    ''' so the cell resets to 0 and the row gets an error text. Save refuses to run while that error
    ''' text is set.
    ''' </summary>
    Private Sub PGrid_CellEndEdit(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles PGrid.CellEndEdit
        Dim val1 As Object = PGrid.Rows(e.RowIndex).Cells(e.ColumnIndex).Value
        Dim Downpayment As Decimal
        Dim BalanceAmount As Decimal
        If PGrid.Columns(e.ColumnIndex).Name.ToLower = "netamount" Then
            Downpayment = Val(PGrid.Rows(e.RowIndex).Cells("Netamount").Value) + Val(PGrid.Rows(e.RowIndex).Cells("Paid").Value)
            BalanceAmount = Val(PGrid.Rows(e.RowIndex).Cells("amount").Value)
            If Downpayment > BalanceAmount Or Downpayment < 0 Then
                PGrid.Rows(e.RowIndex).Cells("netamount").Value = 0
                PGrid.Rows(e.RowIndex).ErrorText = "Amount Exceeded Balance "
            Else
                PGrid.Rows(e.RowIndex).ErrorText = ""
            End If
            Rowsummary(e.RowIndex, "")
            Summary()
        End If
    End Sub
    ''' <summary>
    ''' End prints and Home saves even while Ctrl is held, since both are tested outside the Ctrl
    ''' block. F5 opens the account search, F7 refreshes the balance, F2 jumps to the first row's
    ''' net amount and F6 runs the bulk amount.
    ''' </summary>
    Private Sub MASTER_BILLCLEAR_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If My.Computer.Keyboard.CtrlKeyDown Then
            If e.KeyCode = Keys.N Then           ''CTRL+N
                BTNNew_Click(sender, e)
            ElseIf e.KeyCode = Keys.H Then
                BTNSearch_Click(sender, e)       ''CTRL+H
            ElseIf e.KeyCode = Keys.S Then       ''CTRL+S
                ' Called without a PRINT argument, so this saves without printing.
                BTNSave_Click(sender, e)
            ElseIf e.KeyCode = Keys.P Then       ''CTRL+P
                BTNPrint_Click(sender, e)
            ElseIf e.KeyCode = Keys.R Then       ''CTRL+R
                BTNReprint_Click(sender, e)
            End If
        End If
        If e.KeyCode = Keys.End Then
            BTNPrint_Click(sender, e)
        End If
        If e.KeyCode = Keys.Home Then
            BTNSave_Click(sender, e)
        End If
        If e.KeyCode = Keys.F5 Then
            Accountinfo()
        End If
        If e.KeyCode = Keys.F7 Then
            SetBalanceInfo()
        End If
        If e.KeyCode = Keys.F2 Then
            Try
                PGrid.Focus()
                ' On an empty grid Rows(0) throws, and the Catch ignores it.
                PGrid.CurrentCell = PGrid.Rows(0).Cells(Netamount.Name)
            Catch ex As Exception
            End Try
        End If
        If e.KeyCode = Keys.F6 Then
            Try
                BTN_Bulkamount_Click(sender, e)
            Catch ex As Exception
            End Try
        End If
    End Sub
    Private Sub MASTER_BILLCLEAR_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' For users other than ADMIN, the search button can be turned off by
        ' DISABLE_SEARCH_EXCEPT_ADMIN. Template then runs before Clear prepares a fresh voucher.
        If MAINFORM.Usertype.Text <> "ADMIN" Then
            If MAINFORM.GENERAL_OPTIONS_1("DISABLE_SEARCH_EXCEPT_ADMIN") = 1 Then
                BTNSearch.Enabled = False
            End If
        End If
        Template()
        Clear("")
    End Sub
    Private Sub BTNNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTNNew.Click
        Clear("")
    End Sub
    Private Sub BTNSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTNSearch.Click
        Using SEARCHDIAG As New SEARCHDIALOG
            SEARCHDIAG.Tag = "CASH_BILL"
            SEARCHDIAG.AccessibleName = SalesType.Text
            ' The search is limited to vouchers of this SalesType dated the same day as DateValue.
            SEARCHDIAG.AccessibleDescription = " And Date='" & Format(DateValue, "MM/dd/yyyy") & "'"
            If SEARCHDIAG.ShowDialog = Windows.Forms.DialogResult.OK Then
                Setgetinfo(SEARCHDIAG.SEARCHTXT.Text)
                Me.AccessibleName = ""
            End If
        End Using
    End Sub
    ''' <summary>
    ''' Deletion requires the password of some ADMIN user. The entry is uppercased before it is
    ''' compared with Master_User, and a wrong one resets the form. After a Yes confirmation, both
    ''' the body and the header rows of the voucher are removed.
    ''' </summary>
    Private Sub BTNDELETE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTNDELETE.Click
        If BTNDELETE.Visible = False Then Exit Sub
        Dim Flag As Boolean = False
        If PASSWORDFORM.ShowDialog <> Windows.Forms.DialogResult.OK Then Exit Sub
        If SingleInteger("select Count(*) from Master_User Where UserType ='ADMIN' And Password='" & PASSWORDFORM.TextBox1.Text.ToUpper.Replace("'", "''") & "'", False) = 0 Then
            MsgBox("Wrong Password! Can't Delete It")
            Call BTNNew_Click(sender, e)
            Exit Sub
        End If
        If MsgBox("Confirm To Delete This Voucher?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            Flag = Cmd_Execute("Delete  From Cash_Body Where VNO='" & TVNo.Text & "'")
            Flag = Cmd_Execute("Delete  From Cash_Header Where VNO='" & TVNo.Text & "'")
            MsgBox("Deleted Successfully")
            Call BTNNew_Click(sender, e)
        End If
    End Sub
    ''' <summary>
    ''' Saves by replacement: all rows with this VNo are deleted from both tables, then the header
    ''' and one body row per grid row with a positive net amount are inserted. Nothing happens if
    ''' any row has an error text or no row has a positive amount. If the result checked at the end
    ''' is False, this VNo is deleted again and a message is shown. On success it prints when PRINT
    ''' is "PRINT", then calls Clear("Save").
    ''' </summary>
    Private Sub BTNSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs, Optional ByVal PRINT As String = "")
        Dim Bflag As Boolean = False
        Dim dbdate As String = Format(DateValue, "MM/dd/yyyy")
        Dim Code As String
        Dim Towards As String
        Dim ValueFound As Boolean
        Code = "Null"
        Towards = "Null"
        ValueFound = False
        For I As Integer = 0 To PGrid.Rows.Count - 1
            ' The first row with an error stops the save, and the message gives its 1-based row
            ' number.
            If PGrid.Rows(I).ErrorText <> "" Then MsgBox("Check " & PGrid.Rows(I).ErrorText & " In Row Number " & I + 1) : Exit Sub
            If Val(PGrid.Rows(I).Cells("Netamount").Value) > 0 Then ValueFound = True
        Next
        If ValueFound = False Then Exit Sub
        Bflag = Cmd_Execute("Delete  From Cash_Body Where VNO='" & TVNo.Text & "'")
        Bflag = Cmd_Execute("Delete  From Cash_Header Where VNO='" & TVNo.Text & "'")
        ' The header's AccountType is fixed at 1, and its NetAmount is the total taken from
        ' LNetAmount.
        Bflag = Cmd_Execute("INSERT INTO Cash_Header(Date,Type,VNo,Account,Contra,AccountType,NetAmount,Remarks,Username,Company)VALUES ('" & dbdate & "','" & QuoteText(SalesType.Text) & "','" & QuoteText(TVNo.Text) & "','" & QuoteText(TAccount.Tag) & "','" & QuoteText(Accountxt.Tag) & "',1,'" & Val(LNetAmount.Text) & "','','" & Val(MAINFORM.Username.Tag) & "','" & Val(MAINFORM.CompanyName.Tag) & "')")
        If Bflag = True Then
            For J As Integer = 0 To PGrid.Rows.Count - 1
                ' DEBIT rows post the account against the contra, and CREDIT rows swap the two. A
                ' row with any other mode keeps the pair from the row before it, or the unquoted
                ' SQL Null on the first row.
                If PGrid.Rows(J).Cells("Mode").Value = "DEBIT" Then
                    Code = "'" & QuoteText(TAccount.Tag) & "'"
                    Towards = "'" & QuoteText(Accountxt.Tag) & "'"
                ElseIf PGrid.Rows(J).Cells("Mode").Value = "CREDIT" Then
                    Code = "'" & QuoteText(Accountxt.Tag) & "'"
                    Towards = "'" & QuoteText(TAccount.Tag) & "'"
                End If
                ' Mode is read before this skip, so rows with zero net amount still set the pair
                ' carried over to later rows.
                If Val(PGrid.Rows(J).Cells("Netamount").Value) <= 0 Then Continue For
                ' Amount and NetAmount both take the net amount. Billingtime is the month-first
                ' voucher date followed by the current clock time in 12-hour form.
                Bflag = Cmd_Execute("INSERT INTO Cash_Body(VNo,Date,Type,TowardsVNo,Account,Contra,Amount,NetAmount,Comment1 ,Comment2,Comment3,Billingtime,Username,Discount )VALUES ('" & QuoteText(TVNo.Text) & "','" & dbdate & "','" & QuoteText(SalesType.Text) & "','" & QuoteText(PGrid.Rows(J).Cells("VNO").Value) & "'," & Code & "," & Towards & ",'" & Val(PGrid.Rows(J).Cells("Netamount").Value) & "','" & Val(PGrid.Rows(J).Cells("Netamount").Value) & "','" & Convert.ToString(PGrid.Rows(J).Cells("Comment1").Value).Replace("'", "''") & "','" & Convert.ToString(PGrid.Rows(J).Cells("Comment2").Value).Replace("'", "''") & "','" & QuoteText(PGrid.Rows(J).Cells("Mode").Value) & "','" & dbdate & Format(Now, " hh:mm:ss ttt") & "','" & Val(MAINFORM.Username.Tag) & "','" & Val(PGrid.Rows(J).Cells("Discount").Value) & "')")
            Next
        End If
        ' Bflag here is the result of the last insert run in the loop, or of the header insert
        ' when no body insert ran.
        If Bflag = False Then
            Bflag = Cmd_Execute("Delete  From Cash_Body Where VNO='" & TVNo.Text & "'")
            Bflag = Cmd_Execute("Delete  From Cash_Header Where VNO='" & TVNo.Text & "'")
            MsgBox(TVNo.Text & " storing failed, please check the error")
        ElseIf Bflag = True Then
            If PRINT = "PRINT" Then
                Set_PrintInfo(SalesType.Text, TVNo.Text, False)
            End If
            Clear("Save")
        End If
    End Sub
    ''' <summary>
    ''' Stores each column's layout in GridAdjustment under the SalesType name. A column with no row
    ''' yet gets its width, header text, visibility and display index inserted; an existing one has
    ''' only its width updated. Each result is ANDed with the earlier ones (J = 0 starts fresh), so
    ''' any single failure reports "Failed".
    ''' </summary>
    Private Sub BTNSaveTemplate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTNSaveTemplate.Click
        Dim Bflag As Boolean = False
        For J As Integer = 0 To PGrid.ColumnCount - 1
            If SingleInteger("Select Count(*) From GridAdjustment Where Field='" & QuoteText(PGrid.Columns(J).Name) & "' And GridName='" & QuoteText(SalesType.Text) & "'", False) = 0 Then
                Bflag = Cmd_Execute("Insert Into GridAdjustment(GridName,Field,Width,LabelName,Visiblity,Display_at)Values('" & QuoteText(SalesType.Text) & "','" & QuoteText(PGrid.Columns(J).Name) & "','" & PGrid.Columns(J).Width & "','" & QuoteText(PGrid.Columns(J).HeaderText) & "','" & PGrid.Columns(J).Visible & "','" & PGrid.Columns(J).DisplayIndex & "')") AndAlso (J = 0 OrElse Bflag)
            Else
                Bflag = Cmd_Execute("Update GridAdjustment Set Width='" & PGrid.Columns(J).Width & "' Where Field='" & QuoteText(PGrid.Columns(J).Name) & "' And GridName='" & QuoteText(SalesType.Text) & "'") AndAlso (J = 0 OrElse Bflag)
            End If
        Next
        If Bflag = True Then MsgBox("Template Saved") Else MsgBox("Try Again! Failed")
    End Sub
    ''' <summary>
    ''' Doubles single quotes so the text stays inside an SQL string literal. Convert.ToString turns
    ''' Nothing or a non-string value into text first, so Nothing gives an empty string.
    ''' </summary>
    Private Shared Function QuoteText(ByVal Value As Object) As String
        Return Convert.ToString(Value).Replace("'", "''")
    End Function
End Class
