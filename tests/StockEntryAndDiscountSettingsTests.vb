''' <summary>
''' Exercises the opening stock entry form and the discount settings form against the seeded
''' database, checking both on-screen values and rows read back with SQL. Answer fills in the plain
''' InputBox. Message waits for a numbered entry in Shell.Messages, and Sql flattens query results
''' into short comparable strings. xUnit disposes each test's instance, so Dispose closes the open
''' tabs after every test. The expected strings depend on the seeded batch IDs, quantities and
''' totals.
''' </summary>
Public Class StockEntryAndDiscountSettingsTests
    Implements IDisposable

    Public Sub Dispose() Implements IDisposable.Dispose
        Shell.CloseTabs()
    End Sub

    ''' <summary>Types Text into the InputBox once it is open and presses OK.</summary>
    Private Shared Sub Answer(text As String)
        Dim box As Form = Nothing
        ' Polls up to 200 times at 100 ms intervals, about 20 s. It matches only a visible form
        ' whose type is exactly Form, so application forms derived from Form are skipped.
        For i = 1 To 200
            box = Shell.Run(Function() Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(f) f.GetType Is GetType(Form) AndAlso f.Visible))
            If box IsNot Nothing Then Exit For
            Thread.Sleep(100)
        Next
        Shell.Run(Sub()
                      ' Single requires exactly one TextBox on the box, and the box's AcceptButton
                      ' is clicked to submit.
                      box.Controls.OfType(Of TextBox).Single.Text = text
                      CType(box.AcceptButton, Button).PerformClick()
                  End Sub)
    End Sub

    ''' <summary>Posts Action (Nothing: none) and returns the text of message number N (default: the next one) once shown.</summary>
    Private Shared Function Message(action As Action, Optional n As Integer = -1) As String
        ' By default N is the current count, which is the index the next message will take. For
        ' example, with 3 messages recorded it waits for Messages(3). Callers that post through
        ' other means capture N before posting, so a fast message is not missed.
        If n < 0 Then n = Shell.Messages.Count
        If action IsNot Nothing Then Shell.Post(action)
        ' Waits up to 300 × 100 ms. On timeout it returns "", which fails the callers' equality
        ' checks.
        For i = 1 To 300
            If Shell.Messages.Count > n Then Return Shell.Messages(n)
            Thread.Sleep(100)
        Next
        Return ""
    End Function

    ''' <summary>The rows of Query, their values joined by spaces and the rows by "|".</summary>
    Private Shared Function Sql(query As String) As String
        Dim table = Shell.Run(Function() gartaza.Get_Datatable(query))
        ' Decimals use "0.##", so 7.0000 becomes "7" and 7.5000 becomes "7.5". Two rows (1,1) and
        ' (2,2) give "1 1|2 2".
        Return String.Join("|", table.Rows.Cast(Of DataRow).Select(Function(r) String.Join(" ", r.ItemArray.Select(Function(v) If(TypeOf v Is Decimal, CDec(v).ToString("0.##"), v.ToString)))))
    End Function

    <Fact>
    Public Sub StockEntryScansBatchesSetsTheirQuantitiesAndRepairsTheTotals()
        Shell.Login("LOCAL", "admin", "admin")
        Shell.Launch(Function(h) h.BTN_Transactions, "M2_4_9")
        Dim f = Shell.WaitFor(Of gartaza.MASTER_OP_STOCK)()
        ' A second launch of the same item must not open another copy, and the count is checked
        ' after a one-second wait.
        Shell.Launch(Function(h) h.BTN_Transactions, "M2_4_9")
        Thread.Sleep(1000)
        Assert.Equal(1, Shell.Run(Function() Application.OpenForms.OfType(Of gartaza.MASTER_OP_STOCK).Count))
        ' Setting the batch number and pressing Enter adds a line. The lambda touches controls, so
        ' it is only called inside Shell.Run.
        Dim scan = Sub(batch As String)
                       f.TBatchNo.Text = batch
                       Shell.Press(f.TBatchNo, Keys.Enter)
                   End Sub
        Shell.Run(Sub() scan("AAA0001"))
        Shell.Run(Sub() scan("AAB0001"))
        Assert.Equal("No Data Found", Message(Sub() scan("ZZZ999")))
        Shell.Run(Sub()
                      ' The presses act on the last scanned line: 1 +1 +1 -1 = 2, which gives the
                      ' "2 2" row below. BatchNo is stored as the batch ID, not the scanned text.
                      Shell.Press(f.TBatchNo, Keys.Add)
                      Shell.Press(f.TBatchNo, Keys.Add)
                      Shell.Press(f.TBatchNo, Keys.Subtract)
                  End Sub)
        ' The voucher filter is reused by every query below and by the cleanup at the end.
        Dim vno = "VNo='" & Shell.Run(Function() f.TVNo.Text) & "'"
        Assert.Equal("1 1|2 2", Sql("SELECT BatchNo,Quantity FROM OPENINGSTOCK_Body WHERE " & vno & " ORDER BY ID"))
        ' F9 is posted because it opens an InputBox that Answer then fills. The typed 7 replaces
        ' the current line's quantity, so "2 2" becomes "2 7".
        Shell.Post(Sub() Shell.Press(f, Keys.F9))
        Answer("7")
        Thread.Sleep(500)
        Assert.Equal("TEA POWDER 250G AAB0001 7", Shell.Run(Function() String.Join(" ", {"Productname", "BatchNo", "Quantity"}.Select(Function(c) f.PGrid.CurrentRow.Cells(c).Value))))
        Assert.Equal("1 1|2 7", Sql("SELECT BatchNo,Quantity FROM OPENINGSTOCK_Body WHERE " & vno & " ORDER BY ID"))
        ' Several lines still share one header row per voucher.
        Assert.Equal("1", Sql("SELECT Count(*) FROM OPENINGSTOCK_Header WHERE " & vno))
        ' The New button repairs the opening stock totals, which the next query checks on both the
        ' batch and product tables.
        Assert.Equal("Openingstock Repaired", Message(Sub() Shell.Click(f.BTNNew)))
        Assert.Equal("21 21|37 37", Sql("SELECT b.Openingstock,p.OpeningStock FROM Master_BatchList b JOIN Master_Product p ON p.ID=b.Product WHERE b.ID IN (1,2)"))
        ' The voucher is taken out again; closing the tab repairs the totals back to the seeded ones.
        Shell.Run(Sub() gartaza.Cmd_Execute("DELETE FROM OPENINGSTOCK_Body WHERE " & vno & "; DELETE FROM OPENINGSTOCK_Header WHERE " & vno))
    End Sub

    <Fact>
    Public Sub BandDiscountGoesToTheBatchesOfThatMarginBandOnlyWhenConfirmed()
        Shell.Login("LOCAL", "admin", "admin")
        Shell.Launch(Function(h) h.BTN_Master, "M1_13")
        Dim f = Shell.WaitFor(Of gartaza.frmDiscountsettings)()
        ' The seeded table has 15 bands, and row 2 is the 30–39.9999 band at rate 3.
        Assert.Equal(15, Shell.Run(Function() f.PGrid.Rows.Count))
        Assert.Equal("30 39.9999 3", Shell.Run(Function() String.Join(" ", {"DiscountFrom", "DiscountTo", "DiscountRate"}.Select(Function(c) f.PGrid.Rows(2).Cells(c).Value))))
        Dim type = Sub(rate As String)
                       ' The edit goes through the grid's editing control and EndEdit, so the
                       ' grid's own end-edit handling runs just as when a user types.
                       f.PGrid.CurrentCell = f.PGrid.Rows(2).Cells("DiscountRate")
                       f.PGrid.BeginEdit(True)
                       f.PGrid.EditingControl.Text = rate
                       f.PGrid.EndEdit()
                   End Sub
        ' Answers queues the reply to the confirmation. Declining leaves both the band rate and
        ' batches 15 and 25 at 3.
        Shell.Answers.Enqueue(DialogResult.No)
        Assert.Equal("2 Data's Found, Can I Give 6% Discount", Message(Sub() type("6")))
        Assert.Equal("3 3", Sql("SELECT DiscountRate,(SELECT Max(Discount) FROM Master_BatchList WHERE ID IN (15,25)) FROM Discount_Body WHERE DiscountFrom=30"))
        ' Accepting stores rate 4 and gives 4 to batches 15 and 25 only, while IDs 1–5 keep their
        ' own values.
        Shell.Answers.Enqueue(DialogResult.Yes)
        Message(Sub() type("4"))
        Thread.Sleep(500)
        Assert.Equal("4", Sql("SELECT DiscountRate FROM Discount_Body WHERE DiscountFrom=30"))
        Assert.Equal("1 2|2 2|3 2|4 5|5 2|15 4|25 4", Sql("SELECT ID,Discount FROM Master_BatchList ORDER BY ID"))
    End Sub

    <Fact>
    Public Sub UpdateLabelsFlagStockAndDailySalesUpToTheTypedPercent()
        Shell.Login("LOCAL", "admin", "admin")
        Shell.Launch(Function(h) h.BTN_Master, "M1_13")
        Dim f = Shell.WaitFor(Of gartaza.frmDiscountsettings)()
        ' Stock worth 15880: the ID block 1-11 (11720) fits in 80%, the block 11-21 (+2000) passes it.
        Dim n = Shell.Messages.Count
        Shell.Post(Sub() Shell.Click(f.BTNUpdate))
        Answer("80")
        Assert.Equal("Data Stored Successfully", Message(Nothing, n))
        ' The flagged batches are IDs 1 to 5.
        Assert.Equal("1|2|3|4|5", Sql("SELECT ID FROM Master_BatchList WHERE Comment3='1' ORDER BY ID"))
        ' 15/12/2026: SI-3 (280) fits in 50% of the day's 880, SI-4 (600) passes it; the other days' single bills pass theirs.
        n = Shell.Messages.Count
        ' Label1 opens a date picker, and the percentage is then asked for in an InputBox.
        Shell.Post(Sub() Shell.Click(f.Label1))
        Dim picker = Shell.WaitFor(Of gartaza.DATESEARCH)()
        Shell.Run(Sub()
                      picker.MCalender.SetDate(#12/15/2026#)
                      picker.OK_Button.PerformClick()
                  End Sub)
        Answer("50")
        Assert.Equal("Data Stored Successfully", Message(Nothing, n))
        ' Only SI-3 is flagged.
        Assert.Equal("SI-3", Sql("SELECT VNo FROM Sales_Header WHERE Remarks4='1'"))
    End Sub
End Class
