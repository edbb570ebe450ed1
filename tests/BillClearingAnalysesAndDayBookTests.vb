''' <summary>
''' These are UI-level tests of bill clearing, damage-return clearing, the cash and product analyses
''' and the day book. Each test logs in through Open, opens its window by calling the main menu
''' handler with a menu item named by the window's id, and ends by closing its tabs. Every read or
''' write of a control goes through Shell.Run. Sleeps after WaitFor give a window time to load
''' before it is read. Search dialogs are answered by typing into their one TextBox and calling
''' their non-public Choose method. Grid cells are typed through the cell editor and committed by
''' moving to the next row.
''' </summary>
Public Class BillClearingAnalysesAndDayBookTests
    Private Shared Function Open(Of T As Form)(id As String) As T
        Dim main = Shell.MainWindow()
        Shell.Login("LOCAL", "admin", "admin")
        ' The sender is a new ToolStripMenuItem carrying only a Name, such as M2_3_2, which is the
        ' id that opens MASTER_BILLCLEAR here and through the launcher in MainWindowTests.
        Shell.Run(Sub() main.MAIN_MENU_CLICK(New ToolStripMenuItem With {.Name = id}, EventArgs.Empty))
        Dim form = Shell.WaitFor(Of T)()
        ' The one-second pause gives the window time to fill itself after it first appears, so the
        ' test does not read it half loaded.
        Thread.Sleep(1000)
        Return form
    End Function

    ''' <summary>Types into a search window and chooses the first row, as Enter does.</summary>
    Private Shared Sub Choose(Of T As Form)(text As String)
        Dim dialog = Shell.WaitFor(Of T)()
        Shell.Run(Sub()
                      ' Single fails the test unless the dialog has exactly one TextBox among its
                      ' direct controls.
                      dialog.Controls.OfType(Of TextBox).Single.Text = text
                      ' Invoke passes Nothing as the argument list, so Choose must take no
                      ' parameters.
                      dialog.GetType.GetMethod("Choose", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(dialog, Nothing)
                  End Sub)
        Thread.Sleep(500)
    End Sub

    ''' <summary>Types a value into a grid cell as a user does (the cell's editor, then leaving the cell).</summary>
    Private Shared Sub Type(grid As DataGridView, row As Integer, column As String, text As String)
        Shell.Run(Sub()
                      grid.CurrentCell = grid.Rows(row).Cells(column)
                      grid.BeginEdit(True)
                      grid.EditingControl.Text = text
                      ' Moving the current cell to the next row ends the edit the way leaving the
                      ' cell does, which raises the grid's validation and end-edit events. On the
                      ' last row there is no row to move to, so EndEdit commits instead.
                      If row + 1 < grid.Rows.Count Then grid.CurrentCell = grid.Rows(row + 1).Cells(column) Else grid.EndEdit()
                  End Sub)
    End Sub

    Private Shared Function Column(grid As DataGridView, name As String) As List(Of String)
        ' Convert.ToString turns Nothing and DBNull into an empty string, so empty cells read as
        ' "" instead of failing.
        Return Shell.Run(Function() grid.Rows.Cast(Of DataGridViewRow).Select(Function(r) Convert.ToString(r.Cells(name).Value)).ToList)
    End Function

    Private Shared Function Count(sql As String) As Integer
        Return Shell.Run(Function() gartaza.SingleInteger(sql))
    End Function

    <Fact>
    Public Sub BillClearingChecksAmountsSavesPrintsReopensAndDeletesBehindThePassword()
        Dim bill = Open(Of gartaza.MASTER_BILLCLEAR)("M2_3_2")
        Shell.Post(Sub() Shell.Click(bill.TAccount))
        Choose(Of gartaza.SEARCHDIALOG)("RAVI STORES")
        Assert.Equal({"SI-1", "SI-4"}, Column(bill.PGrid, "VNO"))
        ' Both an amount above the bill's balance and a negative amount are refused. The row gets
        ' the error text, and its amount is reset so that Val of the first cell is 0.
        For Each wrong In {"700", "-600"}
            Type(bill.PGrid, 0, "Netamount", wrong)
            Assert.Equal("Amount Exceeded Balance ", Shell.Run(Function() bill.PGrid.Rows(0).ErrorText))
            Assert.Equal(0, Val(Column(bill.PGrid, "Netamount")(0)))
        Next
        ' The error text from the refused amounts is still on row 1, so the save is refused and
        ' names that row.
        Shell.Run(Sub() Shell.Click(bill.BTNSave))
        Thread.Sleep(500)
        Assert.Equal("Check Amount Exceeded Balance  In Row Number 1", Shell.LastMessage())
        ' Amounts of 200 and 300 are within the balances and total 500, which the reprint shows
        ' below.
        Type(bill.PGrid, 0, "Netamount", "200")
        Type(bill.PGrid, 1, "Netamount", "300")
        Dim vno = Shell.Run(Function() bill.TVNo.Text)
        Shell.Run(Sub() Shell.Click(bill.BTNSave))
        ' After a successful save the account box shows its prompt text again, which shows that
        ' the form was reset for a new entry.
        Assert.Equal("Search Account", Shell.Run(Function() bill.TAccount.Text))
        Shell.Post(Sub() Shell.Click(bill.TAccount))
        Choose(Of gartaza.SEARCHDIALOG)("RAVI STORES")
        Assert.Equal({350.0, 300.0}, Column(bill.PGrid, "BALANCE").Select(Function(b) Val(b)))

        ' The delete runs twice. With the wrong password the Cash_Header row must survive, and
        ' with the right one it must be gone. Each pass reopens the voucher by its number and
        ' checks the saved amounts 200 and 300.
        For Each password In {"wrong", "admin"}
            Shell.Post(Sub() Shell.Click(bill.BTNSearch))
            Choose(Of gartaza.SEARCHDIALOG)(vno)
            Assert.Equal({"200", "300"}, Column(bill.PGrid, "Netamount").Select(Function(a) CStr(Val(a))))
            Dim since = Now
            ' Only the first pass reprints. The printed voucher must list the second bill at
            ' 300.00 and the total of 500.00.
            If password = "wrong" Then Shell.Run(Sub() Shell.Click(bill.BTNReprint))
            If password = "wrong" Then Assert.Contains("Total            500.00", Shell.Printed(since, vno, "RAVI STORES", "SI-4            CREDIT                300.00"))
            Shell.Post(Sub() Shell.Click(bill.BTNDELETE))
            Dim gate = Shell.WaitFor(Of gartaza.PASSWORDFORM)()
            ' Yes is queued before the password is given, for the confirmation that the delete
            ' goes on to ask.
            Shell.Answers.Enqueue(DialogResult.Yes)
            Shell.Run(Sub()
                          gate.TextBox1.Text = password
                          ' Setting DialogResult on a form shown modally closes it with that
                          ' result, just as pressing its OK button would.
                          gate.DialogResult = DialogResult.OK
                      End Sub)
            Thread.Sleep(1500)
            Assert.Equal(If(password = "wrong", "Wrong Password! Can't Delete It", "Deleted Successfully"), Shell.LastMessage())
            Assert.Equal(If(password = "wrong", 1, 0), Count("SELECT COUNT(*) FROM Cash_Header WHERE VNo='" & vno & "'"))
        Next
        Shell.CloseTabs()
    End Sub

    <Fact>
    Public Sub DamageReturnsOfThePartyAreListedAndTheTickedOnesCleared()
        Dim bill = Open(Of gartaza.MASTER_BILLCLEAR)("M2_3_2")
        Shell.Post(Sub() Shell.Click(bill.TAccount))
        Choose(Of gartaza.SEARCHDIALOG)("RAVI STORES")
        ' The label counts the party's damage returns that are not yet cleared. There are two
        ' here, DM-1 and DM-2.
        Assert.Equal("2 Bills", Shell.Run(Function() bill.LDamagereturn.Text))
        Shell.Post(Sub() Shell.Click(bill.LDamagereturn))
        Dim damage = Shell.WaitFor(Of gartaza.frmDAMAGECLEAR)()
        Assert.Equal({"DM-1", "DM-2"}, Column(damage.DGV, "VNo"))
        ' Only the second row is ticked. So only DM-2 must get Cleared in TowardsVNo, and one
        ' other return must stay uncleared.
        Shell.Run(Sub()
                      damage.DGV.Rows(1).Cells("Clear").Value = True
                      damage.OK_Button.PerformClick()
                  End Sub)
        Assert.Equal(1, Count("SELECT COUNT(*) FROM Damaged_Header WHERE TowardsVNo<>'Cleared'"))
        Assert.Equal(1, Count("SELECT COUNT(*) FROM Damaged_Header WHERE VNo='DM-2' AND TowardsVNo='Cleared'"))
        Shell.CloseTabs()
    End Sub

    <Fact>
    Public Sub CashAnalysisOfASeededDayAndTheBreakdownOfItsCashPayments()
        Dim cash = Open(Of gartaza.MASTER_TRANS_ANALYSIS)("M2_3_18")
        Shell.Post(Sub() Shell.Click(cash.TDate))
        Dim day = Shell.WaitFor(Of gartaza.DATESEARCH)()
        ' The day is picked on the calendar, and the dialog is closed as OK without clicking any
        ' button.
        Shell.Run(Sub()
                      day.MCalender.SetDate(#12/15/2026#)
                      day.DialogResult = DialogResult.OK
                  End Sub)
        Thread.Sleep(1000)
        Dim rows = Column(cash.PGrid, "Particulars")
        ' The row function finds a line by its Particulars text and reads one of its columns
        ' through Val. The rows list is read only once, so this lookup relies on the grid order
        ' staying the same.
        Dim row = Function(name As String, col As String) Val(Column(cash.PGrid, col)(rows.IndexOf(name)))
        ' Sales shows 2 bills totalling 880 with 280 received, and cash payments show 1 bill of
        ' 1000.
        Assert.Equal({2.0, 880, 280}, {row("Sales", "Bills"), row("Sales", "Total"), row("Sales", "Receipt")})
        Assert.Equal({1.0, 1000}, {row("Cashpayment", "Bills"), row("Cashpayment", "Total")})
        ' The last balance is text with a .CR suffix, so it is compared as a string.
        Assert.Equal("395.CR", Column(cash.PGrid, "Balance").Last)
        ' OnCellClick is protected, so it is invoked by reflection with a click on the Show column
        ' of the Cashpayment row. It is posted, and the breakdown window it opens is then found
        ' with WaitFor.
        Shell.Post(Sub() cash.PGrid.GetType.GetMethod("OnCellClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(cash.PGrid, {New DataGridViewCellEventArgs(cash.Show.Index, rows.IndexOf("Cashpayment"))}))
        Dim breakdown = Shell.WaitFor(Of gartaza.MASTER_SUB_TRANS_ANALYSIS)()
        ' The breakdown is read from its bound DataTable, joining the second and third columns as
        ' name=value. The leading space in the Cashpayment line is part of the stored name.
        Dim lines = Shell.Run(Function() CType(breakdown.PGrid.DataSource, DataTable).Rows.Cast(Of DataRow).Select(Function(r) r(1) & "=" & r(2)).ToList)
        ' The window is closed before the assertions, so a failing assertion does not leave it
        ' open for the next test.
        Shell.Run(Sub() breakdown.Close())
        Assert.Contains(" Cashpayment=1000", lines)
        Assert.Contains("GLOBAL FOODS=1000", lines)
        Shell.CloseTabs()
    End Sub

    ''' <summary>Opens the product analysis over 1-15 December 2026 (Show, Sales) and shows the group GROCERY (Show, Groupname).</summary>
    Private Shared Function GroceryFromTheFirstToTheFifteenth() As gartaza.MASTER_PRODUCT_ANALYSIS
        Dim analysis = Open(Of gartaza.MASTER_PRODUCT_ANALYSIS)("M2_5_6")
        Shell.Post(Sub() Shell.Click(analysis.BTNSearch))
        ' Picking Sales in the first list leads to the date range dialog, whose range is set just
        ' below.
        Choose(Of gartaza.frmSEARCH)("Sales")
        Dim range = Shell.WaitFor(Of gartaza.frmDATESEARCH)()
        Shell.Run(Sub()
                      range.Tfromdate.Value = #12/1/2026#
                      range.Ttodate.Value = #12/15/2026#
                      range.OK_Button.PerformClick()
                  End Sub)
        Thread.Sleep(1000)
        ShowGrocery(analysis)
        Return analysis
    End Function

    Private Shared Sub ShowGrocery(analysis As gartaza.MASTER_PRODUCT_ANALYSIS)
        Shell.Post(Sub() Shell.Click(analysis.BTNSearch))
        ' Show, then Groupname, then the group reloads the grid for that group. That is why
        ' calling this again after a sort change lists the rows in the new order.
        Choose(Of gartaza.frmSEARCH)("Groupname")
        Choose(Of gartaza.SEARCHDIALOG)("GROCERY")
    End Sub

    <Fact>
    Public Sub ProductAnalysisOfAGroupOverADateRange()
        Dim analysis = GroceryFromTheFirstToTheFifteenth()
        Assert.StartsWith("GROCERY", Shell.Run(Function() analysis.LLINENAME.Text))
        ' Each product is keyed by Particulars to Opening/Purchase/Sales/Total. Opening and Total
        ' go through Val, so their numbers are compared, while Purchase and Sales are compared as
        ' the text they hold.
        Dim table = Shell.Run(Function() CType(analysis.PGrid.DataSource, DataTable).Rows.Cast(Of DataRow).ToDictionary(Function(r) CStr(r("Particulars")), Function(r) Val(r("Opening")) & "/" & CStr(r("Purchase")) & "/" & CStr(r("Sales")) & "/" & Val(r("Total"))))
        Assert.Equal(3, table.Count)
        ' The columns add up as Opening + Purchase − Sales = Total, for example 70 + 0 − 20 = 50
        ' here and 10 + 10 − 2 = 18 for rice.
        Assert.Equal("70/0/20/50", table("SUGAR 1KG"))
        Assert.Equal("30/0/5/25", table("TEA POWDER 250G"))
        Assert.Equal("10/10/2/18", table("RICE 5KG"))
        Shell.CloseTabs()
    End Sub

    <Fact>
    Public Sub ProductAnalysisSortStepsThroughItsOrdersAndShowListsInTheOneChosen()
        Dim analysis = GroceryFromTheFirstToTheFifteenth()
        Dim listed = Function() String.Join(",", Shell.Run(Function() CType(analysis.PGrid.DataSource, DataTable).Rows.Cast(Of DataRow).Select(Function(r) CStr(r("Particulars"))).ToArray))
        ' Sales is listed as text, so the first order, by Sales descending, compares it as text.
        Assert.Equal("TEA POWDER 250G,SUGAR 1KG,RICE 5KG", listed())
        ' Each click moves BTN_SORT to the next order and shows it as the button's text. After
        ' SALES comes PRODUCT again, so there are six orders in a cycle.
        For Each order In {"PRODUCT", "PURCHASE", "PURCHASERETURN", "SALESRETURN", "PHYSICALSTOCK", "SALES", "PRODUCT"}
            Shell.Run(Sub() Shell.Click(analysis.BTN_SORT))
            Assert.Equal(order, Shell.Run(Function() analysis.BTN_SORT.Text))
        Next
        Assert.Equal("English", Shell.Run(Function() analysis.BTN_LANG.Text))
        ShowGrocery(analysis)
        ' Changing the order does not reorder the grid by itself. Once Show runs again with the
        ' sort on PRODUCT, the rows come out by name.
        Assert.Equal("RICE 5KG,SUGAR 1KG,TEA POWDER 250G", listed())
        ' One more click moves to PURCHASE. Rice, the only product with a purchase (10 against 0),
        ' comes first.
        Shell.Run(Sub() Shell.Click(analysis.BTN_SORT))
        ShowGrocery(analysis)
        Assert.StartsWith("RICE 5KG,", listed())
        Shell.CloseTabs()
    End Sub

    <Fact>
    Public Sub DaybookEntryIsRefusedWithoutAnAmountSavedWithOneAndFoundAgain()
        Dim book = Open(Of gartaza.MASTER_DAYBOOK_ENTRY)("M2_5_1")
        ' A day with no entries is chosen, and Edit then lets rows be typed into the grid.
        Shell.Run(Sub()
                      book.TDate.Value = #12/16/2026#
                      book.BTNEdit.PerformClick()
                  End Sub)
        ' A row with only its narration typed has no account to check and is refused for its amount.
        Type(book.DGV, 0, "NARRATIONS", "December salary")
        Shell.Run(Sub() book.BTNSave.PerformClick())
        Assert.Equal(0, Count("SELECT COUNT(*) FROM Daybook_Entry WHERE Date='12/16/2026'"))
        ' Only SAL is typed, yet the saved row reads SALARY, so the account cell completes a
        ' partial name.
        Type(book.DGV, 0, "DEBITACCOUNT", "SAL")
        Type(book.DGV, 0, "CREDITACCOUNT", "CASH")
        ' An amount of 0 is refused like a missing one, so the count stays 0 until 1200 is saved.
        For Each amount In {"0", "1200"}
            Type(book.DGV, 0, "AMOUNT", amount)
            Shell.Run(Sub() book.BTNSave.PerformClick())
            Assert.Equal(If(amount = "0", 0, 1), Count("SELECT COUNT(*) FROM Daybook_Entry WHERE Date='12/16/2026'"))
        Next
        ' Moving to the seeded day and back reloads the grid from the database. That is how the
        ' saved entry is found again, after the other day shows its 3 rows.
        Shell.Run(Sub() book.TDate.Value = #12/15/2026#)
        Assert.Equal(3, Shell.Run(Function() book.DGV.Rows.Count))
        Shell.Run(Sub() book.TDate.Value = #12/16/2026#)
        Assert.EndsWith(" 1 Records Available", Shell.Run(Function() book.LAmount.Text))
        ' The first four cells are debit account, credit account, amount and narration. The amount
        ' goes through Val so that 1200 matches however many decimals the cell shows.
        Assert.Equal({"SALARY", "CASH", "1200", "December salary"}, Shell.Run(Function() Enumerable.Range(0, 4).Select(Function(c) If(c = 2, CStr(Val(book.DGV.Rows(0).Cells(c).Value)), CStr(book.DGV.Rows(0).Cells(c).Value))).ToArray))
        Shell.CloseTabs()
    End Sub

    <Fact>
    Public Sub DaybookPrintsTheEntryOfTheChosenRow()
        Dim book = Open(Of gartaza.MASTER_DAYBOOK_ENTRY)("M2_5_1")
        ' PRINTER1 is set to PDF before printing, as the CUI layout test also does before it
        ' counts the pages of the file it prints.
        Shell.Run(Sub() gartaza.My.Settings.PRINTER1 = "PDF")
        Shell.Run(Sub() book.TDate.Value = #12/15/2026#)
        Dim since = Now
        Shell.Run(Sub()
                      ' Row 1 is the day's second entry, which the printout heads as S.No : 2.
                      book.DGV.CurrentCell = book.DGV.Rows(1).Cells(0)
                      book.BTNPrint_2.PerformClick()
                  End Sub)
        ' pdftotext may narrow the spaces of the fixed-width lines, so runs of spaces are compared as one.
        Dim printed = System.Text.RegularExpressions.Regex.Replace(Shell.Printed(since, "DAY BOOK", "15/12/2026"), " +", " ")
        ' The account names are read by ID from the database, so the check holds whatever names
        ' accounts 1 and 10 carry.
        Dim accounts = Shell.Run(Function() {gartaza.SingleString("SELECT Name FROM Master_Account WHERE ID=1"), gartaza.SingleString("SELECT Name FROM Master_Account WHERE ID=10")})
        For Each line In {"S.No : 2 Date: 15/12/2026", "Debit account : " & accounts(0), "Credit account : " & accounts(1), "Amount : 750.00", "Narrations : Commission from agency"}
            Assert.Contains(line, printed)
        Next
        Shell.CloseTabs()
    End Sub
End Class
