''' <summary>
''' These tests cover the product browser, the product editor it opens, the supplier lookup and
''' account creation reached by F5, the editor's price arithmetic, the duplicate checks on save, and
''' the bulk rate and bulk product editors. Browser logs in, closes open tabs and launches the
''' browser, and Editor opens the found product or a new one from there. Search waits for a lookup
''' dialog to load, then types and presses Enter and waits for it to close. Sql flattens query
''' results into one string for comparison. xUnit disposes the class instance after each test, so
''' Dispose closes the tabs every test leaves open.
''' </summary>
Public Class ProductBrowserAndEditorTests
    Implements IDisposable

    Public Sub Dispose() Implements IDisposable.Dispose
        Shell.CloseTabs()
    End Sub

    ''' <summary>Types Text into a cell of Grid as a user does (begin edit, type, leave the cell).</summary>
    Private Shared Sub Type(grid As DataGridView, row As Integer, column As String, text As String)
        ' Unlike the Type in the bill-clearing tests, this one does not call Shell.Run, so every
        ' caller here wraps it in Shell.Run. It commits with EndEdit in place instead of moving to
        ' the next row.
        grid.CurrentCell = grid.Rows(row).Cells(column)
        grid.BeginEdit(True)
        grid.EditingControl.Text = text
        grid.EndEdit()
    End Sub

    ''' <summary>Presses Key in Control (its KeyDown), or through the form's command keys when Form is given.</summary>
    Private Shared Sub Key(control As Control, k As Keys, Optional form As Form = Nothing)
        Dim flags = Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance
        If form IsNot Nothing Then
            ' ProcessCmdKey is protected, so it is invoked by reflection with an empty Message and
            ' the key. This reaches the form's command-key handling, not a control's KeyDown.
            form.GetType.GetMethod("ProcessCmdKey", flags).Invoke(form, {New Message, k})
        Else
            Shell.Press(control, k)
        End If
    End Sub

    ''' <summary>Types Text into the lookup dialog once it has listed its rows, and chooses the first match (Enter).</summary>
    Private Shared Sub Search(text As String)
        Dim s = Shell.WaitFor(Of gartaza.SEARCHDIALOG)()
        ' Text is typed only after the result grid has a DataSource, so the Enter that follows
        ' acts on listed rows.
        Do Until Shell.Run(Function() s.DGV.DataSource IsNot Nothing)
            Thread.Sleep(100)
        Loop
        Shell.Run(Sub()
                      s.SEARCHTXT.Text = text
                      Key(s.SEARCHTXT, Keys.Enter, s)
                  End Sub)
        Do While Shell.Run(Function() s.Visible)
            Thread.Sleep(50)
        Loop
        ' The short pause after the dialog hides gives the window that opened it time to take the
        ' chosen row.
        Thread.Sleep(200)
    End Sub

    ''' <summary>The rows of Query, their values joined by spaces and the rows by "|".</summary>
    Private Shared Function Sql(query As String) As String
        Dim table = Shell.Run(Function() gartaza.Get_Datatable(query))
        ' Decimal values use the format 0.##, so 25.00 reads 25 and 12.50 reads 12.5. Other values
        ' use ToString, and DBNull gives an empty string.
        Return String.Join("|", table.Rows.Cast(Of DataRow).Select(Function(r) String.Join(" ", r.ItemArray.Select(Function(v) If(TypeOf v Is Decimal, CDec(v).ToString("0.##"), v.ToString)))))
    End Function

    ''' <summary>Opens the product browser from the launcher (M1_2) and types Search into it.</summary>
    Private Shared Function Browser(search As String) As gartaza.MASTER_PRODUCT_II
        Shell.Login("LOCAL", "admin", "admin")
        ' Tabs are closed after logging in, so the browser that WaitFor finds is the one just
        ' launched.
        Shell.CloseTabs()
        Shell.Launch(Function(h) h.BTN_Master, "M1_2")
        Dim b = Shell.WaitFor(Of gartaza.MASTER_PRODUCT_II)()
        Shell.Run(Sub() b.SEARCHTXT.Text = search)
        Return b
    End Function

    ''' <summary>Opens the browser's current product (Enter; ID 0: Ctrl+N) in the product editor.</summary>
    Private Shared Function Editor(search As String, Optional isNew As Boolean = False) As gartaza.PRODUCT_INFO_II
        Dim b = Browser(search)
        Shell.Post(Sub() If isNew Then b.EDITPRODUCT(0) Else Key(b.SEARCHTXT, Keys.Enter))
        Return Shell.WaitFor(Of gartaza.PRODUCT_INFO_II)()
    End Function

    <Fact>
    Public Sub NewProductWithTwoUnitsIsSavedFromTheBrowser()
        Dim p = Editor("SUG", True)
        Shell.Run(Sub()
                      ' The new product takes GROCERY, the group of the product the SUG search
                      ' found.
                      Assert.Equal("GROCERY", p.GroupNameTxt.Text)
                      p.NameTxt.Text = "SALT 1KG"
                      Type(p.DGV, 0, "PURCHASERATE", "20")
                      Type(p.DGV, 0, "SALESRATE", "25")
                      Type(p.DGV, 1, "UNIT", "BO")
                      Type(p.DGV, 1, "QTY", "10")
                      Type(p.DGV, 1, "PURCHASERATE", "190")
                      p.BTNSave.PerformClick()
                  End Sub)
        Dim id = Sql("SELECT ID FROM Master_Product WHERE Name='SALT 1KG' AND Parent='GROCERY'")
        ' The columns are Type, unit name, Qty, PurchaseRate, MarginAmount and Salesrate. The base
        ' row gets margin 5 from 25 − 20. The box row had no sales rate typed, so its sales rate
        ' is its purchase rate of 190, with margin 0.
        Assert.Equal("BASE NOS 1 20 5 25|UNIT1 BOX 10 190 0 190", Sql("SELECT Type,(SELECT Name FROM Master_Unit WHERE ID=Unit),Qty,PurchaseRate,MarginAmount,Salesrate FROM Master_Pricelist WHERE ProductName=" & id & " ORDER BY Type"))
        Assert.Equal("SALT 1KG", Shell.Run(Function() Shell.WaitFor(Of gartaza.MASTER_PRODUCT_II)().MPName.Text))
    End Sub

    <Fact>
    Public Sub ProductIsEditedWithASupplierPickedByF5AndAPriceRowDeleted()
        Dim p = Editor("BALL")
        ' The loaded product's second price row is of type UNIT1, and it is the row deleted below.
        Assert.Equal("UNIT1", Shell.Run(Function() p.DGV.Rows(1).Cells("UNITTYPE").Value))
        Shell.Run(Sub()
                      p.BTNEDIT.PerformClick()
                      p.PackageTxt.Text = "10NOS"
                  End Sub)
        Shell.Post(Sub() Key(p.SupplierTxt, Keys.F5))
        Search("GLOBAL")
        ' Yes is queued for the confirmation that the Delete key raises, whose text is checked
        ' after the save.
        Shell.Answers.Enqueue(DialogResult.Yes)
        Shell.Run(Sub()
                      Assert.Equal("GLOBAL FOODS", p.SupplierTxt.Text)
                      p.DGV.CurrentCell = p.DGV.Rows(1).Cells("UNIT")
                      Key(p.DGV, Keys.Delete)
                      p.BTNSave.PerformClick()
                  End Sub)
        Assert.Equal("Confirm To Delete IT?", Shell.Messages(Shell.Messages.Count - 1))
        ' The supplier is stored as the chosen account's ID, not as the name the box shows.
        Assert.Equal("10NOS 7", Sql("SELECT Package,Supplier FROM Master_Product WHERE ID=7"))
        ' After the delete, only the BASE price row is left.
        Assert.Equal("BASE", Sql("SELECT Type FROM Master_Pricelist WHERE ProductName=7"))
    End Sub

    <Fact>
    Public Sub UnknownSupplierAtF5IsCreatedThroughEditAccount()
        Dim p = Editor("BALL")
        Shell.Run(Sub() p.BTNEDIT.PerformClick())
        Shell.Post(Sub() Key(p.SupplierTxt, Keys.F5))
        ' A name that matches no account does not choose a row. Instead it opens the account form
        ' with that name filled in.
        Search("NEW SUPPLIER")
        Dim account = Shell.WaitFor(Of gartaza.ACCOUNT_INFO_DETAILED)()
        Assert.Equal("NEW SUPPLIER", Shell.Run(Function() account.NameTxt.Text))
        Shell.Run(Sub()
                      account.GroupNameTxt.Text = "SUNDRY CREDITORS"
                      account.BankNameTxt.Text = "STATE BANK"
                      account.BTNSave.PerformClick()
                  End Sub)
        ' The account form closes itself after saving, and the test waits for that before reading
        ' the supplier box.
        Do While Shell.Run(Function() account.Visible)
            Thread.Sleep(100)
        Loop
        Thread.Sleep(300)
        Assert.Equal("NEW SUPPLIER", Shell.Run(Function() p.SupplierTxt.Text))
        ' The supplier box keeps the new account's ID in its Tag, which the query uses to check
        ' the saved bank name and party type.
        Assert.Equal("STATE BANK", Sql("SELECT BankName FROM Master_Account WHERE ID=" & Shell.Run(Function() CInt(p.SupplierTxt.Tag)) & " AND PartyType='SUPPLIER'"))
        Shell.CloseTabs()
    End Sub

    <Fact>
    Public Sub UnitPickedInTheSearchListGoesToItsOwnCell()
        Dim p = Editor("", True)
        Shell.Run(Sub()
                      p.DGV.CurrentCell = p.DGV.Rows(2).Cells("UNIT")
                      p.DGV.BeginEdit(True)
                      ' Typing K into the unit cell shows the dgvsearch list. Enter there writes
                      ' KG into that same row, with its ID 2 in the cell's Tag, and leaves row 0
                      ' as BASE.
                      p.DGV.EditingControl.Text = "K"
                      Assert.True(p.DGV.Visible And p.dgvsearch.Visible)
                      Key(p.dgvsearch, Keys.Enter)
                      Assert.Equal("KG 2", p.DGV.Rows(2).Cells("UNIT").Value & " " & p.DGV.Rows(2).Cells("UNIT").Tag)
                      Assert.Equal("BASE", p.DGV.Rows(0).Cells(0).Value)
                      p.Close()
                  End Sub)
    End Sub

    <Fact>
    Public Sub UnitTypedInAPriceRowBecomesTheDefaultUnitUnlessAnotherRowUsesIt()
        Dim p = Editor("", True)
        Shell.Run(Sub() Type(p.DGV, 1, "UNIT", "K"))
        ' The first unit typed becomes the default unit, with its ID in Tag, and it is the only
        ' item in the default unit list.
        Assert.Equal("KG 2 KG", Shell.Run(Function() p.Defaultunittxt.Text & " " & p.Defaultunittxt.Tag & " " & String.Join(",", p.Defaultunittxt.Items.Cast(Of Object))))
        Dim before = Shell.Messages.Count
        Shell.Run(Sub() Type(p.DGV, 2, "UNIT", "K"))
        Thread.Sleep(300)
        Assert.Equal("Already Used", Shell.LastMessage())
        ' A second row typed with the same unit gets exactly one Already Used message.
        Assert.Equal(before + 1, Shell.Messages.Count)
        Shell.Run(Sub() p.Close())
    End Sub

    <Fact>
    Public Sub PriceArithmeticFollowsTheEditedCell()
        Dim p = Editor("", True)
        ' This reads the named cells of row 0 through Val, in the order given, joined by spaces.
        Dim row = Function(cols As String) Shell.Run(Function() String.Join(" ", cols.Split(" "c).Select(Function(c) Val(p.DGV.Rows(0).Cells(c).Value))))
        Shell.Run(Sub() Type(p.DGV, 0, "PURCHASERATE", "100"))
        Assert.Equal("100 100 0", row("SALESRATE MRPRATE MARGINAMOUNT"))
        ' The margin rate is a percent of the purchase rate, so 20% of 100 gives margin 20 and
        ' sales and MRP of 120. Typing sales 130 instead gives margin 30, which is 30%.
        Shell.Run(Sub() Type(p.DGV, 0, "MARGINRATE", "20"))
        Assert.Equal("20 120 120", row("MARGINAMOUNT SALESRATE MRPRATE"))
        Shell.Run(Sub() Type(p.DGV, 0, "SALESRATE", "130"))
        Assert.Equal("30 30", row("MARGINAMOUNT MARGINRATE"))
        ' A margin of 50 over the purchase rate of 100 is 50%, which makes sales and MRP 150.
        ' Discount is a percent of that, so 10% of 150 = 15, and an amount of 30 back gives 20%.
        Shell.Run(Sub() Type(p.DGV, 0, "MARGINAMOUNT", "50"))
        Assert.Equal("50 150 150", row("MARGINRATE SALESRATE MRPRATE"))
        Shell.Run(Sub() Type(p.DGV, 0, "DISCOUNTRATE", "10"))
        Assert.Equal("15", row("DISCOUNTAMOUNT"))
        Shell.Run(Sub() Type(p.DGV, 0, "DISCOUNTAMOUNT", "30"))
        Assert.Equal("20", row("DISCOUNTRATE"))
        Shell.Run(Sub() Type(p.DGV, 0, "PURCHASERATE", "200"))
        Assert.Equal("250 250 100", row("SALESRATE MRPRATE MARGINAMOUNT"))
        Shell.Run(Sub() Type(p.DGV, 0, "SALESRATE", "0"))
        Shell.Run(Sub() Type(p.DGV, 0, "DISCOUNTAMOUNT", "5"))
        Assert.Equal("20", row("DISCOUNTRATE"))
        Shell.Run(Sub() p.Close())
    End Sub

    <Fact>
    Public Sub SaveRefusesAnEmptyNameAndDuplicatesAsTheirOptionsSay()
        Dim p = Editor("", True)
        Dim main = Shell.MainWindow()
        ' This fills the three boxes, saves, and returns the last message the save showed.
        Dim save = Function(name As String, shortName As String, barcode As String)
                       Shell.Run(Sub()
                                     p.NameTxt.Text = name : p.ShortNameTxt.Text = shortName : p.BarcodeTxt.Text = barcode
                                     p.BTNSave.PerformClick()
                                 End Sub)
                       Return Shell.LastMessage()
                   End Function
        ' The checks come in order: an empty name, then a short name already in use, then, once
        ' the short name is free, a barcode already in use.
        Assert.Equal("NAME REQUIRED", save("", "900", ""))
        Assert.Equal("Already Exist,Change ShortName", save("GUM", "1", ""))
        Assert.Equal("Already Exist,Change BarCode", save("GUM", "900", "0001"))
        ' With NOTDUPLICATEBARCODE at 0 a duplicate barcode is let through, but the short name is
        ' still checked. Finally sets the option back to 1 even when an assertion fails.
        Shell.Run(Sub() main.GENERAL_OPTIONS_1("NOTDUPLICATEBARCODE") = "0")
        Try
            Assert.Equal("Already Exist,Change ShortName", save("GUM", "1", "0001"))
            save("GUM", "900", "0001")
        Finally
            Shell.Run(Sub() main.GENERAL_OPTIONS_1("NOTDUPLICATEBARCODE") = "1")
        End Try
        ' Only the save with short name 900 and barcode 0001 went through, so GUM is stored once
        ' with both values.
        Assert.Equal("900 0001", Sql("SELECT Shortname,BarCode FROM Master_Product WHERE Name='GUM'"))
    End Sub

    <Fact>
    Public Sub GroupRatesAreChangedInTheBulkUnitRateEditor()
        Dim b = Browser("")
        Shell.Run(Sub() Shell.Click(b.BTN_Bulkunit))
        Dim f = Shell.WaitFor(Of gartaza.MASTER_BULK_UNIT_RATE)()
        Shell.Post(Sub() f.BTN_SEARCH.PerformClick())
        Search("STAT")
        Shell.Run(Sub()
                      Dim rows = f.PGrid.Rows.Cast(Of DataGridViewRow)
                      ' The grid has one row for every price row of each STATIONERY product, so
                      ' its count is checked against Master_Pricelist.
                      Assert.Equal(CInt(Sql("SELECT COUNT(*) FROM Master_Pricelist WHERE ProductName IN (SELECT ID FROM Master_Product WHERE Parent='STATIONERY')")), rows.Count)
                      rows.Single(Function(r) r.Cells("ProductName").Value = "NOTEBOOK 200 PAGES").Cells("Salesrate").Value = "47"
                      f.BTN_SAVE.PerformClick()
                  End Sub)
        Assert.Equal("Data Stored Successfully", Shell.LastMessage())
        ' The notebook's edited sales rate is stored on price row 4.
        Assert.Equal("47", Sql("SELECT Salesrate FROM Master_Pricelist WHERE ID=4"))
        Shell.Run(Sub() f.BTN_TEMPLATE.PerformClick())
        Assert.Equal("Template Saved", Shell.LastMessage())
    End Sub

    <Fact>
    Public Sub GroupShortNamesAreFilledInTheBulkProductEditor()
        Dim b = Browser("")
        Shell.Post(Sub() Shell.Click(b.BTN_Group))
        Dim g = Shell.WaitFor(Of gartaza.PRODUCTGROUP)()
        Shell.Run(Sub()
                      ' Choosing the group in PRODUCTGROUP sets the browser's group, which the
                      ' bulk editor then shows in LPRODUCTNAME.
                      g.GroupList.SelectedItem = "STATIONERY"
                      g.OK_Button.PerformClick()
                  End Sub)
        Shell.Run(Sub() Shell.Click(b.BTN_Batch))
        Dim f = Shell.WaitFor(Of gartaza.MASTER_BULK_PRODUCT)()
        Shell.Run(Sub()
                      Assert.Equal("STATIONERY", f.LPRODUCTNAME.Text)
                      ' The short name and batch prefix buttons fill those columns for the group's
                      ' products before the save, giving 6 and AAF for the eraser.
                      f.BTN_SHORTNAME.PerformClick()
                      f.BTN_AUTOBATCHPREFIX.PerformClick()
                      f.BTN_SAVE.PerformClick()
                  End Sub)
        Assert.Equal("Data Stored Successfully", Shell.LastMessage())
        Assert.Equal("6 AAF", Sql("SELECT Shortname,BatchPrefix FROM Master_Product WHERE Name='ERASER'"))
    End Sub
End Class
