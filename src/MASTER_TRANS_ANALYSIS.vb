''' <summary>
''' Builds a one-day transaction summary grid and lets the user drill into any category row. On load
''' the chosen date is set to today and a SQL template is assembled from UNION ALL segments, one per
''' transaction category plus a TOTAL row, with #VALUE# marking where the date goes. Loaddata puts
''' the date into that template, fills PGrid row by row, sums each numeric column and writes the
''' sums onto the grid's last row. Picking a new date or pressing refresh re-runs Loaddata, which
''' reads the DataString, DateValue and DateIN fields, so all three must be set before it runs.
''' Clicking a row's Show cell builds a per-user and per-account breakdown query for that category
''' and opens MASTER_SUB_TRANS_ANALYSIS modally with the date, caption, total and query.
''' </summary>
Public Class MASTER_TRANS_ANALYSIS
    ''' <summary>
    ''' Query template built once in the Load handler. It still holds the #VALUE# markers, and
    ''' Loaddata replaces them only in a copy, so the template can be reused for each date.
    ''' </summary>
    Dim DataString As String = ""
    ''' <summary>
    ''' The chosen date as MM/dd/yyyy text. This is the value that replaces #VALUE# inside the SQL
    ''' date literals.
    ''' </summary>
    Dim DateValue As String = ""
    ''' <summary>
    ''' The chosen date as a Date. It is compared with today to label the print button, and it is
    ''' handed to the drill-down form.
    ''' </summary>
    Dim DateIN As Date
    ''' <summary>
    ''' Rebuilds the whole grid from the database for the current date. The last grid row is treated
    ''' as the totals row and is filled with the column sums.
    ''' </summary>
    Sub Loaddata()
        ' The row index W starts at zero and grows alongside the query rows. Clearing the grid
        ' first stops a reload from adding a second set of rows after the old ones.
        PGrid.Rows.Clear()
        Dim LIST As New ArrayList
        Try
            ' For today the button shows the current time (for example 03:45 PM) because the
            ' figures are a snapshot taken part way through the day. Any other date shows FULL
            ' DAY.
            If DateIN.Date = Now.Date Then
                BTN_PRINT.Text = Format(Now, "hh:mm ttt")
            Else
                BTN_PRINT.Text = "FULL DAY"
            End If
        Catch ex As Exception
        End Try
        ' Every #VALUE# in the template becomes the date text. For 07/04/2023, each WHERE clause
        ' reads DATE='07/04/2023'.
        Dim DT1 = DataString.Replace("#VALUE#", DateValue)
        Dim DT As DataTable
        DT = General_Class.Get_Datatable(DT1)
        Dim W As Integer = 0
        ' The running sums are kept as Decimal while each cell value comes from Val as a Double.
        Dim TotalBIllAmount As Decimal = 0, TotalAmounts As Decimal = 0, TotalReceipts As Decimal = 0, TotalPAyments As Decimal = 0, TotalBalances As Decimal = 0, TotalDebits As Decimal = 0, TotalCredits As Decimal = 0
        For M As Integer = 0 To DT.Rows.Count - 1
            PGrid.Rows.Add()
            ' Each row has its own Try block. A failing cell leaves the rest of that row blank,
            ' any amounts already added to the sums stay added, and the loop moves on to the next
            ' row.
            Try
                PGrid.Rows(W).Cells(Particulars.Name).Value = DT.Rows(M)("PARTICULARS")
                ' Val reads the leading numeric text of the value, so text with no leading digits
                ' counts as 0 both in the cell and in the sum.
                PGrid.Rows(W).Cells(Bills.Name).Value = Val(DT.Rows(M)("BILL"))
                TotalBIllAmount += Val(DT.Rows(M)("BILL"))
                PGrid.Rows(W).Cells(Total.Name).Value = Val(DT.Rows(M)("TOTAL"))
                TotalAmounts += Val(DT.Rows(M)("TOTAL"))

                PGrid.Rows(W).Cells(Receipt.Name).Value = Val(DT.Rows(M)("RECEIPT"))
                TotalReceipts += Val(DT.Rows(M)("RECEIPT"))
                PGrid.Rows(W).Cells(Payment.Name).Value = Val(DT.Rows(M)("PAYMENT"))
                TotalPAyments += Val(DT.Rows(M)("PAYMENT"))
                Dim DRCR As String = ""
                ' A positive balance is shown as its size with a .DR suffix, and zero or a
                ' negative balance with .CR. For example, -250 shows as 250.CR, 0 shows as 0.CR
                ' and 6500 shows as 6500.DR.
                If Val(DT.Rows(M)("BALANCE")) > 0 Then
                    DRCR = Math.Abs(Val(DT.Rows(M)("BALANCE"))) & ".DR"
                Else
                    DRCR = Math.Abs(Val(DT.Rows(M)("BALANCE"))) & ".CR"
                End If
                PGrid.Rows(W).Cells(Balance.Name).Value = DRCR
                ' The signed balance is summed, not its absolute value, so cash paid out
                ' (negative) offsets cash taken in when the totals row is worked out.
                TotalBalances += Val(DT.Rows(M)("BALANCE"))

                PGrid.Rows(W).Cells(Debit.Name).Value = Val(DT.Rows(M)("DEBIT"))
                TotalDebits += Val(DT.Rows(M)("DEBIT"))
                PGrid.Rows(W).Cells(Credit.Name).Value = Val(DT.Rows(M)("CREDIT"))
                TotalCredits += Val(DT.Rows(M)("CREDIT"))
                ' The Show column holds this text so the cell can be clicked. CellClick checks the
                ' column name, not this text.
                PGrid.Rows(W).Cells(Show.Name).Value = "Show"
            Catch ex As Exception
            End Try
            ' W still advances when the Try block failed, so grid row W stays lined up with query
            ' row M.
            W += 1
        Next
        ' The query's final SELECT returns a TOTAL row of zeros. Its pass through the loop adds
        ' nothing to the sums, and as the last row added it becomes the target for the totals
        ' here.
        W = PGrid.RowCount - 1
        Try
            PGrid.Rows(W).Cells(Bills.Name).Value = TotalBIllAmount
            PGrid.Rows(W).Cells(Total.Name).Value = TotalAmounts
            PGrid.Rows(W).Cells(Receipt.Name).Value = TotalReceipts
            PGrid.Rows(W).Cells(Payment.Name).Value = TotalPAyments
            Dim DRCR As String = ""
            ' The net balance follows the same DR/CR rule as the rows. For example, a Sales
            ' balance of 6500 and a Cashpayment balance of -1200 net to 5300, shown as 5300.DR.
            If Val(TotalBalances) > 0 Then
                DRCR = Math.Abs(Val(TotalBalances)) & ".DR"
            Else
                DRCR = Math.Abs(Val(TotalBalances)) & ".CR"
            End If
            PGrid.Rows(W).Cells(Balance.Name).Value = DRCR
            PGrid.Rows(W).Cells(Debit.Name).Value = TotalDebits
            PGrid.Rows(W).Cells(Credit.Name).Value = TotalCredits
        Catch ex As Exception
        End Try
        ' The totals row is set in bold to set it apart from the category rows.
        PGrid.Rows(W).DefaultCellStyle.Font = New Font(PGrid.Font, FontStyle.Bold)
    End Sub
    ''' <summary>
    ''' Opens the date dialog. Only when the user confirms with OK are the display text, DateIN and
    ''' DateValue updated together and the grid reloaded; a cancel leaves every value unchanged.
    ''' </summary>
    Private Sub TDate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TDate.Click
        Dim DATENEW As New DATESEARCH
        If DATENEW.ShowDialog = Windows.Forms.DialogResult.OK Then
            ' Long day-and-month form for the label only. The query uses the MM/dd/yyyy text built
            ' two lines below.
            TDate.Text = Format(DATENEW.MCalender.SelectionStart.Date, "dddd dd,MMMM,yyyy")
            DateIN = DATENEW.MCalender.SelectionStart.Date
            DateValue = Format(DATENEW.MCalender.SelectionStart.Date, "MM/dd/yyyy")
            Loaddata()
        End If
    End Sub
    ''' <summary>
    ''' Order matters here: the date fields and the query template are set first, then Loaddata
    ''' runs, because Loaddata reads both.
    ''' </summary>
    Private Sub MASTER_TRANS_ANALYSIS_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        DateValue = Format(Now, "MM/dd/yyyy")
        DateIN = Now
        TDate.Text = Format(Now, "dddd dd,MMMM,yyyy")
        ' Sales segment. RECEIPT and BALANCE are the net cash (cash received minus refunds), and
        ' DEBIT is the unpaid remainder. For example, invoices of 10000 with 7000 received and 500
        ' refunded give RECEIPT 6500, BALANCE 6500 and DEBIT 3500. The aggregates have no GROUP
        ' BY, so a day with no sales still returns one row, with COUNT 0 and ISNULL turning the
        ' empty sums into 0.
        DataString = "  SELECT 'Sales' AS PARTICULARS,COUNT(*) AS BILL,ISNULL(SUM(InvoiceValue),0) AS TOTAL,ISNULL(SUM(CASHRECEIPT),0)-ISNULL(SUM(CashRefund ),0) AS RECEIPT,0 AS PAYMENT, ISNULL(SUM(CASHRECEIPT),0)-ISNULL(SUM(CashRefund ),0) AS BALANCE ,ISNULL(SUM(INVOICEVALUE),0)-ISNULL(SUM(CASHRECEIPT),0)+ISNULL(SUM(CashRefund ),0) AS DEBIT,0 AS CREDIT  FROM SALES_HEADER WHERE DATE='#VALUE#'"
        ' UNION ALL matches columns by position and takes the column names from the first SELECT.
        ' Every segment must therefore list its eight values in the same order.
        DataString += " UNION ALL "
        ' Sales return mirrors Sales. The net cash goes to PAYMENT, BALANCE is the negative of
        ' that cash, and the unpaid remainder goes to CREDIT instead of DEBIT.
        DataString += " SELECT 'Salesreturn' AS PARTICULARS,COUNT(*) AS BILL,ISNULL(SUM(InvoiceValue),0) AS TOTAL,0 AS RECEIPT,ISNULL(SUM(CASHRECEIPT),0)-ISNULL(SUM(CashRefund ),0) AS PAYMENT,-(ISNULL(SUM(CASHRECEIPT),0)-ISNULL(SUM(CashRefund ),0)) AS BALANCE,0 AS DEBIT,ISNULL(SUM(INVOICEVALUE),0)-ISNULL(SUM(CASHRECEIPT),0)+ISNULL(SUM(CashRefund ),0) AS CREDIT  FROM SALESRETURN_HEADER WHERE DATE='#VALUE#'"
        DataString += " UNION ALL"
        ' Purchase uses the same column pattern as Sales return: the cash paid out lowers the
        ' balance, and the remainder lands in CREDIT.
        DataString += " SELECT 'Purchase' AS PARTICULARS,COUNT(*) AS BILL,ISNULL(SUM(InvoiceValue),0) AS TOTAL,0 AS RECEIPT,ISNULL(SUM(CASHRECEIPT),0)-ISNULL(SUM(CashRefund ),0) AS PAYMENT,-(ISNULL(SUM(CASHRECEIPT),0)-ISNULL(SUM(CashRefund ),0)) AS BALANCE,0 AS DEBIT,ISNULL(SUM(INVOICEVALUE),0)-ISNULL(SUM(CASHRECEIPT),0)+ISNULL(SUM(CashRefund ),0) AS CREDIT  FROM PURCHASE_HEADER WHERE DATE='#VALUE#'"
        DataString += " UNION ALL"
        ' Purchase return uses the same pattern as Sales: cash comes in as RECEIPT, raises the
        ' balance, and the remainder lands in DEBIT.
        DataString += " SELECT 'Purchasereturn' AS PARTICULARS,COUNT(*) AS BILL,ISNULL(SUM(InvoiceValue),0) AS TOTAL,ISNULL(SUM(CASHRECEIPT),0)-ISNULL(SUM(CashRefund ),0) AS RECEIPT,0 AS PAYMENT,(ISNULL(SUM(CASHRECEIPT),0)-ISNULL(SUM(CashRefund ),0)) AS BALANCE,ISNULL(SUM(INVOICEVALUE),0)-ISNULL(SUM(CASHRECEIPT),0)+ISNULL(SUM(CashRefund ),0) AS DEBIT,0 AS CREDIT  FROM PURCHASERETURN_HEADER WHERE DATE='#VALUE#'"
        DataString += " UNION ALL"
        ' Cash receipts are Cash_Body rows with TYPE CASH and Comment3 CREDIT, or rows with TYPE
        ' CASHRECEIPT. Their whole NetAmount counts as both receipt and balance.
        DataString += " SELECT 'Cashreceipt' AS PARTICULARS,COUNT(*) AS BILL,ISNULL(SUM(NetAmount),0) AS TOTAL,ISNULL(SUM(NetAmount),0) AS RECEIPT,0 AS PAYMENT,ISNULL(SUM(NetAmount),0) AS BALANCE,0 AS DEBIT,0 AS CREDIT FROM Cash_Body WHERE ((TYPE='CASH' AND Comment3 ='CREDIT') OR ('CASHRECEIPT'=TYPE)) AND DATE='#VALUE#'"
        DataString += " UNION ALL"
        ' Cash payments use the matching DEBIT or CASHPAYMENT filter. NetAmount is the payment,
        ' and the balance is its negative.
        DataString += " SELECT 'Cashpayment' AS PARTICULARS,COUNT(*) AS BILL,ISNULL(SUM(NetAmount),0) AS TOTAL,0 AS RECEIPT,ISNULL(SUM(NetAmount),0) AS PAYMENT,-ISNULL(SUM(NetAmount),0) AS BALANCE,0 AS DEBIT,0 AS CREDIT FROM Cash_Body WHERE ((TYPE='CASH' AND Comment3 ='DEBIT') OR ('CASHPAYMENT'=TYPE))  AND DATE='#VALUE#'"
        DataString += " UNION ALL"
        ' Bank rows leave the cash columns at zero. Bank receipts add their NetAmount to CREDIT,
        ' and bank payments (next segment) add it to DEBIT.
        DataString += " SELECT 'Bankreceipt' AS PARTICULARS,COUNT(*) AS BILL,ISNULL(SUM(NetAmount),0) AS TOTAL,0 AS RECEIPT,0 AS PAYMENT,0 AS BALANCE,0 AS DEBIT,ISNULL(SUM(NetAmount),0) AS CREDIT FROM Cash_Body WHERE ((TYPE='BANK' AND Comment3 ='CREDIT') OR ('BANKRECEIPT'=TYPE)) AND DATE='#VALUE#'"
        DataString += " UNION ALL"
        DataString += " SELECT 'Bankpayment' AS PARTICULARS,COUNT(*) AS BILL,ISNULL(SUM(NetAmount),0) AS TOTAL,0 AS RECEIPT,0 AS PAYMENT,0 AS BALANCE,ISNULL(SUM(NetAmount),0) AS DEBIT,0 AS CREDIT FROM Cash_Body WHERE ((TYPE='BANK' AND Comment3 ='DEBIT') OR ('BANKPAYMENT'=TYPE)) AND DATE='#VALUE#'"
        DataString += " UNION ALL"
        ' Names come from the first SELECT, so these aliases rename nothing. The two zeros simply
        ' fill the fifth and sixth positions.
        DataString += " SELECT 'Creditbalance' AS PARTICULARS,COUNT(*) AS BILL,ISNULL(SUM(NetAmount),0) AS TOTAL,0 AS RECEIPT,0 AS BALANCE,0 AS PAYMENT,0 AS DEBIT,ISNULL(SUM(NetAmount),0) AS CREDIT FROM Cash_Body WHERE  ('CREDITBALANCE'=TYPE) AND DATE='#VALUE#'"
        DataString += " UNION ALL"
        DataString += " SELECT 'Debitbalance' AS PARTICULARS,COUNT(*) AS BILL,ISNULL(SUM(NetAmount),0) AS TOTAL,0 AS RECEIPT,0 AS PAYMENT,0 AS BALANCE,ISNULL(SUM(NetAmount),0) AS DEBIT,0 AS CREDIT FROM Cash_Body WHERE  ('DEBITBALANCE'=TYPE)  AND DATE='#VALUE#'"
        DataString += " UNION ALL"
        ' Journal entries are counted and their NetAmount shown as TOTAL, but they add nothing to
        ' the receipt, payment, balance, debit or credit columns.
        DataString += " SELECT 'Journalentry' AS PARTICULARS,COUNT(*) AS BILL,ISNULL(SUM(NetAmount),0) AS TOTAL,0 AS RECEIPT,0 AS PAYMENT,0 AS BALANCE,0 AS DEBIT,0 AS CREDIT FROM Cash_Body WHERE  ('JOURNALENTRY'=TYPE)  AND DATE='#VALUE#'"
        DataString += " UNION ALL"
        ' This SELECT has no FROM clause, so it always yields exactly one row of zeros, which
        ' Loaddata fills with the column sums.
        DataString += " SELECT 'TOTAL' AS PARTICULARS,0 AS BILL,0 AS TOTAL,0 AS RECEIPT,0 AS PAYMENT,0 AS BALANCE,0 AS DEBIT,0 AS CREDIT "

        SubString = " Select * from ( "
        SubString += " Select (Select Name from Master_User Where sh.UserName=ID) as Username,' Sales' as Particulars,Sum(InvoiceValue) as Amount,IsNull(SUM(Cashreceipt),0)-IsNull(SUM(CashRefund ),0) as Cash,IsNull(SUM(InvoiceValue ),0)-IsNull(SUM(Cashreceipt),0)+IsNull(SUM(CashRefund ),0)  as Debit,0 as Credit from Sales_Header sh Where  DATE='#VALUE#' Group By UserName "
        SubString += " Union All "
        SubString += " Select Name,'zzz@@@zzz' as Particular,Null,Null,Null,Null From Master_User "
        SubString += " Union All "
        SubString += " Select (Select Name from Master_User Where sh.UserName=ID) as Username,(Select Name from Master_Account  Where sh.Account =ID) as Particular,Sum(InvoiceValue) as Amount,IsNull(SUM(Cashreceipt),0)-IsNull(SUM(CashRefund ),0) as Cash,0 as Debit,IsNull(SUM(InvoiceValue ),0)-IsNull(SUM(Cashreceipt),0)+IsNull(SUM(CashRefund ),0)  as Credit   from Sales_Header sh Where (Select Accounttype from Master_Account  Where sh.Account =ID)<>1 AND DATE='#VALUE#' Group By UserName ,Account )T Order By t.Username,t.Particulars  "

        Loaddata()
    End Sub
    ''' <summary>
    ''' Reloads for the date already chosen. For today this also updates the time shown on the print
    ''' button.
    ''' </summary>
    Private Sub BTN_REFRESH_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTN_REFRESH.Click
        Loaddata()
    End Sub
    ''' <summary>
    ''' Holds the drill-down query built by the most recent Show click, which is handed to the sub
    ''' form.
    ''' </summary>
    Dim SubString As String = ""
    ''' <summary>
    ''' Reacts only to clicks in the Show column. The clicked row's category text picks one of
    ''' eleven query shapes; the TOTAL row matches none and does nothing. A header click gives
    ''' RowIndex -1, which throws inside the Try and is silently dropped.
    ''' </summary>
    Private Sub PGrid_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles PGrid.CellClick
        Try
            SubString = ""
            If PGrid.Columns(e.ColumnIndex).Name = Show.Name Then
                If PGrid.Rows(e.RowIndex).Cells(Particulars.Name).Value = "Sales" Then
                    ' The outer SELECT turns each amount into Bigint, dropping any fraction. The
                    ' inner union gives three kinds of row for each user: a category summary, a
                    ' marker row with NULL amounts, and one line per account. The leading space in
                    ' ' Sales' puts the summary before account names that start with letters or
                    ' digits when sorting by Particulars.
                    SubString = " Select Username,Particulars,CONVERT(Bigint,Amount ) as Amount,CONVERT(Bigint,Cash ) as Cash,CONVERT(Bigint,Debit ) as Debit,CONVERT(Bigint,Credit ) as Credit from ( "
                    SubString += " Select (Select Name from Master_User Where sh.UserName=ID) as Username,' Sales' as Particulars,Sum(InvoiceValue) as Amount,IsNull(SUM(Cashreceipt),0)-IsNull(SUM(CashRefund ),0) as Cash,IsNull(SUM(InvoiceValue ),0)-IsNull(SUM(Cashreceipt),0)+IsNull(SUM(CashRefund ),0)  as Debit,0 as Credit from Sales_Header sh Where  DATE='#VALUE#' Group By UserName "
                    SubString += " Union All "
                    ' Marker rows are limited to users who have at least one Sales_Header row on
                    ' the date.
                    SubString += " Select Name,'zzz@@@zzz' as Particular,Null,Null,Null,Null From Master_User  Where ID In (Select Username from Sales_Header Where   DATE='#VALUE#')"
                    SubString += " Union All "
                    ' Account lines are grouped by user and account, and accounts whose
                    ' Accounttype is 1 are left out. Here the unpaid remainder is placed under
                    ' Credit, while the summary line puts it under Debit.
                    SubString += " Select (Select Name from Master_User Where sh.UserName=ID) as Username,(Select Name from Master_Account  Where sh.Account =ID) as Particular,Sum(InvoiceValue) as Amount,IsNull(SUM(Cashreceipt),0)-IsNull(SUM(CashRefund ),0) as Cash,0 as Debit,IsNull(SUM(InvoiceValue ),0)-IsNull(SUM(Cashreceipt),0)+IsNull(SUM(CashRefund ),0)  as Credit   from Sales_Header sh Where (Select Accounttype from Master_Account  Where sh.Account =ID)<>1 AND DATE='#VALUE#' Group By UserName ,Account )T Order By t.Username,t.Particulars  "
                    Dim DT1 = SubString.Replace("#VALUE#", DateValue)
                    Dim DTPP As New MASTER_SUB_TRANS_ANALYSIS
                    ' The sub form gets the date, the category name as its caption, the category's
                    ' Total cell as its refresh button text, and the query. Close runs once the
                    ' modal dialog returns.
                    DTPP.DateIn = DateIN
                    DTPP.Text = PGrid.Rows(e.RowIndex).Cells(Particulars.Name).Value
                    DTPP.BTN_REFRESH.Text = PGrid.Rows(e.RowIndex).Cells(Total.Name).Value
                    DTPP.SubString = SubString
                    DTPP.ShowDialog()
                    DTPP.Close()
                ElseIf PGrid.Rows(e.RowIndex).Cells(Particulars.Name).Value = "Purchasereturn" Then
                    ' Purchase return repeats the Sales shape against Purchasereturn_Header, with
                    ' the same account exclusion and the same Debit/Credit split between summary
                    ' and account lines.
                    SubString = " Select Username,Particulars,CONVERT(Bigint,Amount ) as Amount,CONVERT(Bigint,Cash ) as Cash,CONVERT(Bigint,Debit ) as Debit,CONVERT(Bigint,Credit ) as Credit from ( "
                    SubString += " Select (Select Name from Master_User Where sh.UserName=ID) as Username,' Purchasereturn' as Particulars,Sum(InvoiceValue) as Amount,IsNull(SUM(Cashreceipt),0)-IsNull(SUM(CashRefund ),0) as Cash,IsNull(SUM(InvoiceValue ),0)-IsNull(SUM(Cashreceipt),0)+IsNull(SUM(CashRefund ),0)  as Debit,0 as Credit from Purchasereturn_Header sh Where  DATE='#VALUE#' Group By UserName "
                    SubString += " Union All "
                    SubString += " Select Name,'zzz@@@zzz' as Particular,Null,Null,Null,Null From Master_User  Where ID In (Select Username from Purchasereturn_Header Where   DATE='#VALUE#')"
                    SubString += " Union All "
                    SubString += " Select (Select Name from Master_User Where sh.UserName=ID) as Username,(Select Name from Master_Account  Where sh.Account =ID) as Particular,Sum(InvoiceValue) as Amount,IsNull(SUM(Cashreceipt),0)-IsNull(SUM(CashRefund ),0) as Cash,0 as Debit,IsNull(SUM(InvoiceValue ),0)-IsNull(SUM(Cashreceipt),0)+IsNull(SUM(CashRefund ),0)  as Credit   from Purchasereturn_Header sh Where (Select Accounttype from Master_Account  Where sh.Account =ID)<>1 AND DATE='#VALUE#' Group By UserName ,Account )T Order By t.Username,t.Particulars  "
                    Dim DT1 = SubString.Replace("#VALUE#", DateValue)
                    Dim DTPP As New MASTER_SUB_TRANS_ANALYSIS
                    DTPP.DateIn = DateIN
                    DTPP.Text = PGrid.Rows(e.RowIndex).Cells(Particulars.Name).Value
                    DTPP.BTN_REFRESH.Text = PGrid.Rows(e.RowIndex).Cells(Total.Name).Value
                    DTPP.SubString = SubString
                    DTPP.ShowDialog()
                    DTPP.Close()
                ElseIf PGrid.Rows(e.RowIndex).Cells(Particulars.Name).Value = "Purchase" Then
                    ' Unlike Sales, the outer SELECT swaps the columns: inner Credit is output as
                    ' Debit and inner Debit as Credit. A purchase with 3000 unpaid therefore shows
                    ' Credit 3000 on the summary line and Debit 3000 on its account line.
                    SubString = " Select Username,Particulars,CONVERT(Bigint,Amount ) as Amount,CONVERT(Bigint,Cash ) as Cash, CONVERT(Bigint,Credit ) as Debit,CONVERT(Bigint,Debit ) as Credit from ( "
                    SubString += " Select (Select Name from Master_User Where sh.UserName=ID) as Username,' Purchase' as Particulars,Sum(InvoiceValue) as Amount,IsNull(SUM(Cashreceipt),0)-IsNull(SUM(CashRefund ),0) as Cash,IsNull(SUM(InvoiceValue ),0)-IsNull(SUM(Cashreceipt),0)+IsNull(SUM(CashRefund ),0)  as Debit,0 as Credit from Purchase_Header sh Where  DATE='#VALUE#' Group By UserName "
                    SubString += " Union All "
                    SubString += " Select Name,'zzz@@@zzz' as Particular,Null,Null,Null,Null From Master_User Where ID In (Select Username from Purchase_Header Where   DATE='#VALUE#')"
                    SubString += " Union All "
                    SubString += " Select (Select Name from Master_User Where sh.UserName=ID) as Username,(Select Name from Master_Account  Where sh.Account =ID) as Particular,Sum(InvoiceValue) as Amount,IsNull(SUM(Cashreceipt),0)-IsNull(SUM(CashRefund ),0) as Cash,0 as Debit,IsNull(SUM(InvoiceValue ),0)-IsNull(SUM(Cashreceipt),0)+IsNull(SUM(CashRefund ),0)  as Credit   from Purchase_Header sh Where (Select Accounttype from Master_Account  Where sh.Account =ID)<>1 AND DATE='#VALUE#' Group By UserName ,Account )T Order By t.Username,t.Particulars  "
                    Dim DT1 = SubString.Replace("#VALUE#", DateValue)
                    Dim DTPP As New MASTER_SUB_TRANS_ANALYSIS
                    DTPP.DateIn = DateIN
                    DTPP.Text = PGrid.Rows(e.RowIndex).Cells(Particulars.Name).Value
                    DTPP.BTN_REFRESH.Text = PGrid.Rows(e.RowIndex).Cells(Total.Name).Value
                    DTPP.SubString = SubString
                    DTPP.ShowDialog()
                    DTPP.Close()
                ElseIf PGrid.Rows(e.RowIndex).Cells(Particulars.Name).Value = "Salesreturn" Then
                    ' Sales return uses the same swapped outer columns as Purchase, run against
                    ' Salesreturn_Header.
                    SubString = " Select Username,Particulars,CONVERT(Bigint,Amount ) as Amount,CONVERT(Bigint,Cash ) as Cash, CONVERT(Bigint,Credit ) as Debit,CONVERT(Bigint,Debit ) as Credit from ( "
                    SubString += " Select (Select Name from Master_User Where sh.UserName=ID) as Username,' Salesreturn' as Particulars,Sum(InvoiceValue) as Amount,IsNull(SUM(Cashreceipt),0)-IsNull(SUM(CashRefund ),0) as Cash,IsNull(SUM(InvoiceValue ),0)-IsNull(SUM(Cashreceipt),0)+IsNull(SUM(CashRefund ),0)  as Debit,0 as Credit from Salesreturn_Header sh Where  DATE='#VALUE#' Group By UserName "
                    SubString += " Union All "
                    SubString += " Select Name,'zzz@@@zzz' as Particular,Null,Null,Null,Null From Master_User Where ID In (Select Username from Salesreturn_Header Where   DATE='#VALUE#')"
                    SubString += " Union All "
                    SubString += " Select (Select Name from Master_User Where sh.UserName=ID) as Username,(Select Name from Master_Account  Where sh.Account =ID) as Particular,Sum(InvoiceValue) as Amount,IsNull(SUM(Cashreceipt),0)-IsNull(SUM(CashRefund ),0) as Cash,0 as Debit,IsNull(SUM(InvoiceValue ),0)-IsNull(SUM(Cashreceipt),0)+IsNull(SUM(CashRefund ),0)  as Credit   from Salesreturn_Header sh Where (Select Accounttype from Master_Account  Where sh.Account =ID)<>1 AND DATE='#VALUE#' Group By UserName ,Account )T Order By t.Username,t.Particulars  "
                    Dim DT1 = SubString.Replace("#VALUE#", DateValue)
                    Dim DTPP As New MASTER_SUB_TRANS_ANALYSIS
                    DTPP.DateIn = DateIN
                    DTPP.Text = PGrid.Rows(e.RowIndex).Cells(Particulars.Name).Value
                    DTPP.BTN_REFRESH.Text = PGrid.Rows(e.RowIndex).Cells(Total.Name).Value
                    DTPP.SubString = SubString
                    DTPP.ShowDialog()
                    DTPP.Close()
                ElseIf PGrid.Rows(e.RowIndex).Cells(Particulars.Name).Value = "Cashreceipt" Then
                    ' The outer SELECT leaves out Cash and returns five columns, with Debit and
                    ' Credit swapped. Account lines group Cash_Body rows by Contra, and the
                    ' summary's Debit becomes Credit.
                    SubString = " Select Username,Particulars,CONVERT(Bigint,Amount ) as Amount, CONVERT(Bigint,Credit ) as Debit,CONVERT(Bigint,Debit ) as Credit from ( "
                    SubString += " Select (Select Name from Master_User Where sh.UserName=ID) as Username,' Cashreceipt' as Particulars,Sum(Netamount) as Amount,Sum(Netamount) as Cash,Sum(Netamount)  as Debit,0 as Credit from Cash_Body sh Where((TYPE='CASH' AND Comment3 ='CREDIT') OR ('CASHRECEIPT'=TYPE)) AND DATE='#VALUE#' Group By UserName "
                    SubString += " Union All "
                    SubString += " Select Name,'zzz@@@zzz' as Particular,Null,Null,Null,Null From Master_User Where ID In (Select Username from Cash_Body Where  ((TYPE='CASH' AND Comment3 ='CREDIT') OR ('CASHRECEIPT'=TYPE)) AND DATE='#VALUE#')"
                    SubString += " Union All "
                    SubString += " Select (Select Name from Master_User Where sh.UserName=ID) as Username,(Select Name from Master_Account  Where sh.Contra =ID) as Particular,Sum(Netamount) as Amount,Sum(Netamount) as Cash,0 as Debit,Sum(Netamount)  as Credit   from Cash_Body sh Where ((TYPE='CASH' AND Comment3 ='CREDIT') OR ('CASHRECEIPT'=TYPE)) AND DATE='#VALUE#' Group By UserName ,Contra )T Order By t.Username,t.Particulars  "
                    Dim DT1 = SubString.Replace("#VALUE#", DateValue)
                    Dim DTPP As New MASTER_SUB_TRANS_ANALYSIS
                    DTPP.Text = PGrid.Rows(e.RowIndex).Cells(Particulars.Name).Value
                    DTPP.DateIn = DateIN
                    DTPP.SubString = SubString
                    DTPP.BTN_REFRESH.Text = PGrid.Rows(e.RowIndex).Cells(Total.Name).Value
                    DTPP.ShowDialog()
                    DTPP.Close()
                ElseIf PGrid.Rows(e.RowIndex).Cells(Particulars.Name).Value = "Bankreceipt" Then
                    ' Bank receipt uses the same shape as Cash receipt but with the BANK filter.
                    ' Lines are still grouped by Contra.
                    SubString = " Select Username,Particulars,CONVERT(Bigint,Amount ) as Amount, CONVERT(Bigint,Credit ) as Debit,CONVERT(Bigint,Debit ) as Credit from ( "
                    SubString += " Select (Select Name from Master_User Where sh.UserName=ID) as Username,' Bankreceipt' as Particulars,Sum(Netamount) as Amount,Sum(Netamount) as Cash,Sum(Netamount)  as Debit,0 as Credit from Cash_Body sh Where((TYPE='BANK' AND Comment3 ='CREDIT') OR ('BANKRECEIPT'=TYPE)) AND DATE='#VALUE#' Group By UserName "
                    SubString += " Union All "
                    SubString += " Select Name,'zzz@@@zzz' as Particular,Null,Null,Null,Null From Master_User Where ID In (Select Username from Cash_Body Where  ((TYPE='BANK' AND Comment3 ='CREDIT') OR ('BANKRECEIPT'=TYPE)) AND DATE='#VALUE#')"
                    SubString += " Union All "
                    SubString += " Select (Select Name from Master_User Where sh.UserName=ID) as Username,(Select Name from Master_Account  Where sh.Contra =ID) as Particular,Sum(Netamount) as Amount,Sum(Netamount) as Cash,0 as Debit,Sum(Netamount)  as Credit   from Cash_Body sh Where ((TYPE='BANK' AND Comment3 ='CREDIT') OR ('BANKRECEIPT'=TYPE)) AND DATE='#VALUE#' Group By UserName ,Contra )T Order By t.Username,t.Particulars  "
                    Dim DT1 = SubString.Replace("#VALUE#", DateValue)
                    Dim DTPP As New MASTER_SUB_TRANS_ANALYSIS
                    DTPP.DateIn = DateIN
                    DTPP.Text = PGrid.Rows(e.RowIndex).Cells(Particulars.Name).Value
                    DTPP.SubString = SubString
                    DTPP.BTN_REFRESH.Text = PGrid.Rows(e.RowIndex).Cells(Total.Name).Value
                    DTPP.ShowDialog()
                    DTPP.Close()
                ElseIf PGrid.Rows(e.RowIndex).Cells(Particulars.Name).Value = "Creditbalance" Then
                    ' Only rows with TYPE CREDITBALANCE are included, grouped by Contra, with the
                    ' same swapped output columns.
                    SubString = " Select Username,Particulars,CONVERT(Bigint,Amount ) as Amount, CONVERT(Bigint,Credit ) as Debit,CONVERT(Bigint,Debit ) as Credit from ( "
                    SubString += " Select (Select Name from Master_User Where sh.UserName=ID) as Username,' Creditbalance' as Particulars,Sum(Netamount) as Amount,Sum(Netamount) as Cash,Sum(Netamount)  as Debit,0 as Credit from Cash_Body sh Where( ('CREDITBALANCE'=TYPE)) AND DATE='#VALUE#' Group By UserName "
                    SubString += " Union All "
                    SubString += " Select Name,'zzz@@@zzz' as Particular,Null,Null,Null,Null From Master_User Where ID In (Select Username from Cash_Body Where  ( ('CREDITBALANCE'=TYPE)) AND DATE='#VALUE#')"
                    SubString += " Union All "
                    SubString += " Select (Select Name from Master_User Where sh.UserName=ID) as Username,(Select Name from Master_Account  Where sh.Contra =ID) as Particular,Sum(Netamount) as Amount,Sum(Netamount) as Cash,0 as Debit,Sum(Netamount)  as Credit   from Cash_Body sh Where ( ('CREDITBALANCE'=TYPE)) AND DATE='#VALUE#' Group By UserName ,Contra )T Order By t.Username,t.Particulars  "
                    Dim DT1 = SubString.Replace("#VALUE#", DateValue)
                    Dim DTPP As New MASTER_SUB_TRANS_ANALYSIS
                    DTPP.DateIn = DateIN
                    DTPP.Text = PGrid.Rows(e.RowIndex).Cells(Particulars.Name).Value
                    DTPP.SubString = SubString
                    DTPP.BTN_REFRESH.Text = PGrid.Rows(e.RowIndex).Cells(Total.Name).Value
                    DTPP.ShowDialog()
                    DTPP.Close()
                ElseIf PGrid.Rows(e.RowIndex).Cells(Particulars.Name).Value = "Debitbalance" Then
                    ' Debit balance keeps Debit and Credit in place and groups account lines by
                    ' Account, not Contra.
                    SubString = " Select Username,Particulars,CONVERT(Bigint,Amount ) as Amount, CONVERT(Bigint,Debit )as Debit,CONVERT(Bigint,Credit ) as Credit from ( "
                    SubString += " Select (Select Name from Master_User Where sh.UserName=ID) as Username,' Debitbalance' as Particulars,Sum(Netamount) as Amount,Sum(Netamount) as Cash,Sum(Netamount)  as Debit,0 as Credit from Cash_Body sh Where( ('DEBITBALANCE'=TYPE)) AND DATE='#VALUE#' Group By UserName "
                    SubString += " Union All "
                    SubString += " Select Name,'zzz@@@zzz' as Particular,Null,Null,Null,Null From Master_User Where ID In (Select Username from Cash_Body Where  ( ('DEBITBALANCE'=TYPE)) AND DATE='#VALUE#')"
                    SubString += " Union All "
                    SubString += " Select (Select Name from Master_User Where sh.UserName=ID) as Username,(Select Name from Master_Account  Where sh.Account =ID) as Particular,Sum(Netamount) as Amount,Sum(Netamount) as Cash,0 as Debit,Sum(Netamount)  as Credit   from Cash_Body sh Where ( ('DEBITBALANCE'=TYPE)) AND DATE='#VALUE#' Group By UserName ,Account )T Order By t.Username,t.Particulars  "
                    Dim DT1 = SubString.Replace("#VALUE#", DateValue)
                    Dim DTPP As New MASTER_SUB_TRANS_ANALYSIS
                    DTPP.DateIn = DateIN
                    DTPP.Text = PGrid.Rows(e.RowIndex).Cells(Particulars.Name).Value
                    DTPP.SubString = SubString
                    DTPP.BTN_REFRESH.Text = PGrid.Rows(e.RowIndex).Cells(Total.Name).Value
                    DTPP.ShowDialog()
                    DTPP.Close()
                ElseIf PGrid.Rows(e.RowIndex).Cells(Particulars.Name).Value = "Journalentry" Then
                    ' Journal entries produce two kinds of account line. Grouping by Contra puts
                    ' the amount under Credit, and grouping by Account puts it under Debit. One
                    ' entry of 500 therefore shows Credit 500 on its contra account, Debit 500 on
                    ' its account, and Debit 500 on the user's summary line.
                    SubString = " Select Username,Particulars,CONVERT(Bigint,Amount ) as Amount, CONVERT(Bigint,Debit )as Debit,CONVERT(Bigint,Credit ) as Credit from ( "
                    SubString += " Select (Select Name from Master_User Where sh.UserName=ID) as Username,' Journalentry' as Particulars,Sum(Netamount) as Amount,Sum(Netamount) as Cash,Sum(Netamount)  as Debit,0 as Credit from Cash_Body sh Where( ('JOURNALENTRY'=TYPE)) AND DATE='#VALUE#' Group By UserName "
                    SubString += " Union All "
                    SubString += " Select Name,'zzz@@@zzz' as Particular,Null,Null,Null,Null From Master_User Where ID In (Select Username from Cash_Body Where  ( ('JOURNALENTRY'=TYPE)) AND DATE='#VALUE#')"
                    SubString += " Union All "
                    SubString += " Select (Select Name from Master_User Where sh.UserName=ID) as Username,(Select Name from Master_Account  Where sh.Contra =ID) as Particular,Sum(Netamount) as Amount,Sum(Netamount) as Cash,0 as Debit,Sum(Netamount)  as Credit   from Cash_Body sh Where ( ('JOURNALENTRY'=TYPE)) AND DATE='#VALUE#' Group By UserName ,Contra "
                    SubString += " Union All "
                    SubString += " Select (Select Name from Master_User Where sh.UserName=ID) as Username,(Select Name from Master_Account  Where sh.Account =ID) as Particular,Sum(Netamount) as Amount,Sum(Netamount) as Cash,Sum(Netamount) as Debit,0  as Credit   from Cash_Body sh Where ( ('JOURNALENTRY'=TYPE)) AND DATE='#VALUE#' Group By UserName ,Account )T Order By t.Username,t.Particulars  "
                    Dim DT1 = SubString.Replace("#VALUE#", DateValue)
                    Dim DTPP As New MASTER_SUB_TRANS_ANALYSIS
                    DTPP.DateIn = DateIN
                    DTPP.Text = PGrid.Rows(e.RowIndex).Cells(Particulars.Name).Value
                    DTPP.SubString = SubString
                    DTPP.BTN_REFRESH.Text = PGrid.Rows(e.RowIndex).Cells(Total.Name).Value
                    DTPP.ShowDialog()
                    DTPP.Close()
                ElseIf PGrid.Rows(e.RowIndex).Cells(Particulars.Name).Value = "Cashpayment" Then
                    ' Cash payment groups by Account and swaps Debit and Credit on output, so the
                    ' summary line shows the payment as Credit and each account line shows it as
                    ' Debit.
                    SubString = " Select Username,Particulars,CONVERT(Bigint,Amount ) as Amount, CONVERT(Bigint,Credit ) as Debit,CONVERT(Bigint,Debit ) as Credit from ( "
                    SubString += " Select (Select Name from Master_User Where sh.UserName=ID) as Username,' Cashpayment' as Particulars,Sum(Netamount) as Amount,Sum(Netamount) as Cash,Sum(Netamount)  as Debit,0 as Credit from Cash_Body sh Where((TYPE='CASH' AND Comment3 ='DEBIT') OR ('CASHPAYMENT'=TYPE)) AND DATE='#VALUE#' Group By UserName "
                    SubString += " Union All "
                    SubString += " Select Name,'zzz@@@zzz' as Particular,Null,Null,Null,Null From Master_User Where ID In (Select Username from Cash_Body Where  ((TYPE='CASH' AND Comment3 ='DEBIT') OR ('CASHPAYMENT'=TYPE)) AND DATE='#VALUE#')"
                    SubString += " Union All "
                    SubString += " Select (Select Name from Master_User Where sh.UserName=ID) as Username,(Select Name from Master_Account  Where sh.Account =ID) as Particular,Sum(Netamount) as Amount,Sum(Netamount) as Cash,0 as Debit,Sum(Netamount)  as Credit   from Cash_Body sh Where ((TYPE='CASH' AND Comment3 ='DEBIT') OR ('CASHPAYMENT'=TYPE)) AND DATE='#VALUE#' Group By UserName ,Account )T Order By t.Username,t.Particulars  "
                    Dim DT1 = SubString.Replace("#VALUE#", DateValue)
                    Dim DTPP As New MASTER_SUB_TRANS_ANALYSIS
                    DTPP.DateIn = DateIN
                    DTPP.Text = PGrid.Rows(e.RowIndex).Cells(Particulars.Name).Value
                    DTPP.SubString = SubString
                    DTPP.BTN_REFRESH.Text = PGrid.Rows(e.RowIndex).Cells(Total.Name).Value
                    DTPP.ShowDialog()
                    DTPP.Close()
                ElseIf PGrid.Rows(e.RowIndex).Cells(Particulars.Name).Value = "Bankpayment" Then
                    ' Bank payment uses the same shape as Cash payment but filters on BANK with
                    ' DEBIT, or on TYPE BANKPAYMENT.
                    SubString = " Select Username,Particulars,CONVERT(Bigint,Amount ) as Amount, CONVERT(Bigint,Credit ) as Debit,CONVERT(Bigint,Debit ) as Credit from ( "
                    SubString += " Select (Select Name from Master_User Where sh.UserName=ID) as Username,' Bankpayment' as Particulars,Sum(Netamount) as Amount,Sum(Netamount) as Cash,Sum(Netamount)  as Debit,0 as Credit from Cash_Body sh Where((TYPE='BANK' AND Comment3 ='DEBIT') OR ('BANKPAYMENT'=TYPE)) AND DATE='#VALUE#' Group By UserName "
                    SubString += " Union All "
                    SubString += " Select Name,'zzz@@@zzz' as Particular,Null,Null,Null,Null From Master_User Where ID In (Select Username from Cash_Body Where  ((TYPE='BANK' AND Comment3 ='DEBIT') OR ('BANKPAYMENT'=TYPE)) AND DATE='#VALUE#')"
                    SubString += " Union All "
                    SubString += " Select (Select Name from Master_User Where sh.UserName=ID) as Username,(Select Name from Master_Account  Where sh.Account =ID) as Particular,Sum(Netamount) as Amount,Sum(Netamount) as Cash,0 as Debit,Sum(Netamount)  as Credit   from Cash_Body sh Where ((TYPE='BANK' AND Comment3 ='DEBIT') OR ('BANKPAYMENT'=TYPE)) AND DATE='#VALUE#' Group By UserName ,Account )T Order By t.Username,t.Particulars  "
                    Dim DT1 = SubString.Replace("#VALUE#", DateValue)
                    Dim DTPP As New MASTER_SUB_TRANS_ANALYSIS
                    DTPP.DateIn = DateIN
                    DTPP.Text = PGrid.Rows(e.RowIndex).Cells(Particulars.Name).Value
                    DTPP.SubString = SubString
                    DTPP.BTN_REFRESH.Text = PGrid.Rows(e.RowIndex).Cells(Total.Name).Value
                    DTPP.ShowDialog()
                    DTPP.Close()
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub
End Class
