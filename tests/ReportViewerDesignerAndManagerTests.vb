' Report kinds of the menus, Crystal reports, the report designer and the report manager.
Public Class ReportViewerDesignerAndManagerTests
    ''' <summary>
    ''' Non-public instance members, used below to read the Data field of a Crystal report source by
    ''' reflection.
    ''' </summary>
    Private Shared ReadOnly Flags As Reflection.BindingFlags = Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance

    ''' <summary>Opens a report as the menus do (MAINFORM.MENUCLICK with its kind in AccessibleName).</summary>
    Private Shared Sub Open(id As String, kind As String)
        ' MainWindow starts the program on its own UI thread if it is not already running, so Open
        ' can be called before any login.
        Dim main = Shell.MainWindow()
        ' Post returns at once because MENUCLICK shows a modal report dialog. Run would block
        ' until that dialog closed, so AnswerDialog could never fill it.
        Shell.Post(Sub() main.MENUCLICK(New ToolStripMenuItem(id) With {.Name = id, .AccessibleName = kind}, EventArgs.Empty))
    End Sub

    ''' <summary>Fills the report dialog that opens and presses OK.</summary>
    Private Shared Sub AnswerDialog(fromDate As Date, toDate As Date, ParamArray texts() As String)
        ' Only the first three text boxes exist, so more than three texts would throw. Texts that
        ' are given as empty strings are still written into their boxes.
        Dim d = Shell.WaitFor(Of gartaza.REPORT_DIALOG)()
        Shell.Run(Sub()
                      d.Tfromdate.Value = fromDate : d.Ttodate.Value = toDate
                      Dim boxes = {d.Ttextname1, d.Ttextname2, d.Ttextname3}
                      For i = 0 To texts.Length - 1 : boxes(i).Text = texts(i) : Next
                      d.OK_Button.PerformClick()
                  End Sub)
        ' Waits until the dialog hides, so the form it opens next is what the caller's WaitFor
        ' finds.
        Do While Shell.Run(Function() d.Visible)
            Thread.Sleep(100)
        Loop
    End Sub


    ''' <summary>
    ''' Joins each grid row's cells with "|", skipping the first cell. For example, cells (x,
    ''' "SI-2", "525.00") give "SI-2|525.00". A cell whose Value is Nothing throws on ToString.
    ''' </summary>
    Private Shared Function Cells(grid As DataGridView) As List(Of String)
        Return Shell.Run(Function() grid.Rows.Cast(Of DataGridViewRow).Select(Function(r) String.Join("|", r.Cells.Cast(Of DataGridViewCell).Skip(1).Select(Function(c) c.Value.ToString))).ToList)
    End Function

    <Fact>
    Public Sub DesignedReportRunsFromTheLauncherWithRowsAndTotal()
        Shell.Login("LOCAL", "admin", "admin")
        ' The new menu row lets the launcher list M10_8_9. Since the report has no columns yet,
        ' LOAD_REPORT opens empty and its Config item leads to the designer.
        Shell.Run(Sub() gartaza.Cmd_Execute("INSERT INTO Menu_Settings (REPORTID,REPORTNAME,HEADERTEXT,CLICK,VISIBLITY) VALUES ('M10_8_9','MY SALES','MY SALES','MENUCLICK',1)"))
        Shell.Launch(Function(h) h.BTN_Reports, "M10_8_9")
        Dim empty = Shell.WaitFor(Of gartaza.LOAD_REPORT)()
        Shell.Run(Sub() empty.ConfigToolStripMenuItem.PerformClick())
        Dim g = Shell.WaitFor(Of gartaza.GENERATE_REPORT)()
        ' Posted because BASE opens the FIELDLIST picker modally.
        Shell.Post(Sub() Shell.Click(g.BASE))
        Dim picker = Shell.WaitFor(Of gartaza.FIELDLIST)()
        Shell.Run(Sub()
                      picker.TableList.SelectedItem = "Sales_Header"
                      picker.BTNADD.PerformClick()
                      picker.OK_Button.PerformClick()
                  End Sub)
        ' Gives the picker time to close and the designer time to take in the chosen table before
        ' columns are added.
        Thread.Sleep(300)
        Shell.Run(Sub()
                      ' Each pair is a field name followed by its header text. Only the BillNo
                      ' column also gets the footer text "Total" and order 1.
                      For Each col In {({"VNo", "BillNo"}), ({"InvoiceValue", "Amount"})}
                          g.TSNew.PerformClick()
                          g.TFIELDNAME.Text = col(0)
                          g.THeaderText.Text = col(1)
                          If col(1) = "BillNo" Then g.TFOODERTEXT.Text = "Total" : g.TORDERBY.Text = "1"
                          g.TSSave.PerformClick()
                      Next
                      ' The #fromdate# and #todate# placeholders tie the query to the dates
                      ' entered in the report dialog, which is why the later run returns only
                      ' bills inside 10–15 December.
                      g.LCondition.Text = "Sales_Header0.Date BETWEEN #fromdate# AND #todate#"
                      Shell.Click(g.TSCSAVE)
                      g.BTNGENERATE.PerformClick()
                  End Sub)
        ' Column nodes read as order, a dash, then header text, so the two saved columns appear as
        ' 0-BillNo and 1-Amount.
        Assert.Equal({"0-BillNo", "1-Amount"}, Shell.Run(Function() g.Tree_View.Nodes(0).Nodes.Cast(Of TreeNode).Select(Function(n) n.Text).ToArray))
        Assert.Equal("Generated Successfully", Shell.LastMessage())
        Shell.CloseTabs()
        Shell.Launch(Function(h) h.BTN_Reports, "M10_8_9")
        ' No texts are passed, so only the two dates are filled.
        AnswerDialog(#12/10/2026#, #12/15/2026#)
        Dim report = Shell.WaitFor(Of gartaza.LOAD_REPORT)()
        ' Three bills fall in the range, and the footer row sums them: 525 + 280 + 600 = 1405.
        Assert.Equal({"SI-2|525.00", "SI-3|280.00", "SI-4|600.00", "Total|1405.00"}, Cells(report.ReportGrid))
        Shell.CloseTabs()
    End Sub

    <Fact>
    Public Sub EachCrystalReportShowsItsSeededDataAndConfigOpensTheDesigner()
        Shell.Login("LOCAL", "admin", "admin")
        ' Each entry holds the report id, the first and second dialog texts, the DataSet table to
        ' inspect and its expected row count. For example, M10_8_1 with "Sales" should give 5
        ' Sales_Header rows for December.
        For Each r In {({"M10_8_1", "Sales", "", "Sales_Header", "5"}), ({"M10_2_3_7", "", "", "Staffpayroll", "10"}), ({"M10_8_2", "12-2026", "", "Salaryattendance", "2"})}
            Open(r(0), "CLReport")
            AnswerDialog(#12/1/2026#, #12/31/2026#, r(1), r(2))
            Dim viewer = Shell.WaitFor(Of gartaza.CrystalReport)().CrystalReportViewer1
            ' Data is read from the report source's runtime type because it is not public.
            Dim data = Shell.Run(Function() CType(viewer.ReportSource.GetType.GetField("Data", Flags).GetValue(viewer.ReportSource), DataSet))
            Assert.Equal(CInt(r(4)), data.Tables(r(3)).Rows.Count)
            Shell.CloseTabs()
        Next
        ' Reopens one Crystal report so its Config item can be checked: the designer must open
        ' with that same report id.
        Open("M10_8_2", "CLReport")
        AnswerDialog(#12/1/2026#, #12/31/2026#, "12-2026")
        Dim crystal = Shell.WaitFor(Of gartaza.CrystalReport)()
        Shell.Run(Sub() crystal.ConfigToolStripMenuItem.PerformClick())
        Assert.Equal("M10_8_2", Shell.WaitFor(Of gartaza.GENERATE_REPORT)().txtReportID.Text)
        Shell.CloseTabs()
    End Sub

    <Fact>
    Public Sub ManualAndLedgerReportsShowTheRowsOfTheirQueries()
        Shell.Login("LOCAL", "admin", "admin")
        Shell.Launch(Function(h) h.BTN_Reports, "M10_1_2")
        AnswerDialog(#12/1/2026#, #12/31/2026#, "RAVI STORES")
        ' In each ledger row the last amount is the third minus the fourth, e.g. 1050.0000 −
        ' 500.0000 = 550.0000.
        Assert.Equal({"01/12/2026|CREDIT|1050.0000|500.0000|550.0000", "15/12/2026|CREDIT|600.0000|0.0000|600.0000"}, Cells(Shell.WaitFor(Of gartaza.LOAD_REPORT)().ReportGrid))
        Shell.CloseTabs()
        Shell.Launch(Function(h) h.BTN_Reports, "M10_1_3")
        AnswerDialog(#12/1/2026#, #12/31/2026#, "RAVI STORES")
        ' Bills and receipts of the party appear in date order, with debit and credit columns.
        Assert.Equal({"SI-1|Sales bill|1050.00|0.00", "BA-1|Received for SI-1|0.00|500.00", "SI-4|Sales bill|600.00|0.00"}, Cells(Shell.WaitFor(Of gartaza.LOAD_REPORT)().ReportGrid))
        Shell.CloseTabs()
    End Sub

    ''' <summary>The files of the cups-pdf printer's folder (the PDF queue of printers.sh).</summary>
    Private Shared Function Pdfs() As String()
        ' The PDF printer writes into a PDF folder under the user profile. When the folder is
        ' missing, an empty list is returned instead of an error.
        Dim folder = IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.UserProfile), "PDF")
        Return If(IO.Directory.Exists(folder), IO.Directory.GetFiles(folder), {})
    End Function

    ''' <summary>Waits for a PDF file that was not there before.</summary>
    Private Shared Function NewPdf(before As String()) As String
        ' Tries 300 times at 100 ms, about 30 seconds. A zero-length file is skipped because it is
        ' still being written. On timeout it returns "", which the callers' NotEqual asserts treat
        ' as failure.
        For i = 1 To 300
            Dim made = Pdfs().Except(before).ToArray
            If made.Length > 0 AndAlso New IO.FileInfo(made(0)).Length > 0 Then Return made(0)
            Thread.Sleep(100)
        Next
        Return ""
    End Function

    <Fact>
    Public Sub GuiAndCuiReportsPrintToTheChosenPrinter()
        Shell.Login("LOCAL", "admin", "admin")
        ' Points the first printer setting at the PDF printer, so that both reports' output lands
        ' where Pdfs looks.
        Shell.Run(Sub() gartaza.My.Settings.PRINTER1 = "PDF")
        ' The snapshot of existing files means only a PDF made by this print counts.
        Dim before = Pdfs()
        Shell.Launch(Function(h) h.BTN_Reports, "M10_8_4")
        AnswerDialog(Today, Today, "SI-1")
        Assert.NotEqual("", NewPdf(before))
        before = Pdfs()
        Shell.Launch(Function(h) h.BTN_Reports, "M10_8_5")
        AnswerDialog(#12/1/2026#, #12/31/2026#)
        ' M10_8_5 shows a fixed-width text preview. The checked line depends on the column padding
        ' as well as on the values.
        Dim preview = Shell.WaitFor(Of gartaza.DOS_PREVIEW)()
        Assert.Contains("SI-4   15/12/2026 RAVI STORES    600", Shell.Run(Function() preview.Preview.Text))
        Shell.Run(Sub() preview.PrintToolStripMenuItem.PerformClick())
        Assert.NotEqual("", NewPdf(before))
        Shell.CloseTabs()
    End Sub

    <Fact>
    Public Sub GuiReportPrintsAFooterLineAddedWithoutColours()
        Shell.Login("LOCAL", "admin", "admin")
        Shell.Run(Sub() gartaza.My.Settings.PRINTER1 = "PDF")
        ' Adds the designer directly as a tab with REPORTID set, without going through the
        ' launcher.
        Shell.Run(Sub() Shell.MainWindow().MDITAB.TabPages.Add(New gartaza.GENERATE_REPORT With {.REPORTID = "M10_8_4", .REPORTNAME = "SALES BILL PRINT", .Text = "SALES BILL PRINT"}))
        Dim g = Shell.WaitFor(Of gartaza.GENERATE_REPORT)()
        Shell.Run(Sub()
                      Dim row = g.PRINTGRID.Rows(g.PRINTGRID.Rows.Add())
                      ' The footer row gets order 4, is shown Last and is displayed, but no colour
                      ' cells are set.
                      row.Cells("POrder").Value = 4 : row.Cells("PHeaderText").Value = "Printed by ADMIN" : row.Cells("PShowIn").Value = "Last" : row.Cells("PDisplay").Value = True
                      Shell.Click(g.BTN_PRINTSAVE)
                  End Sub)
        ' Both colour columns must be stored as 0 when the row was saved without colours.
        Assert.Equal("0 0", Shell.Run(Function() gartaza.SingleString("SELECT Convert(Nvarchar(20),PForecolor)+' '+Convert(Nvarchar(20),PBackcolor) FROM Report_ConfigPrint WHERE REPORTID='M10_8_4' AND PHeaderText='Printed by ADMIN'")))
        ' Printed reads only PDFs written after this moment, less one second.
        Dim since = Now
        Shell.Launch(Function(h) h.BTN_Reports, "M10_8_4")
        AnswerDialog(Today, Today, "SI-1")
        ' The printed PDF must hold the new footer and the bill's existing closing text together.
        Assert.Contains("Thank you, visit again", Shell.Printed(since, "Printed by ADMIN"))
        Shell.CloseTabs()
    End Sub

    Private Shared Sub Pick(manager As gartaza.MANAGE_REPORT, id As String)
        ' Find searches every level by node name. Single throws if the id is missing or appears
        ' more than once.
        Shell.Run(Sub() manager.TreeView1.SelectedNode = manager.TreeView1.Nodes.Find(id, True).Single)
    End Sub

    Private Shared Sub NameTheReport(name As String, sibling As Boolean)
        Dim d = Shell.WaitFor(Of gartaza.MANGAREPORT_DIALOG)()
        Shell.Run(Sub()
                      d.ReportName.Text = name
                      ' True makes the new report a sibling of the picked node (RCo); False makes
                      ' it a child (RSub).
                      If sibling Then d.RCo.Checked = True Else d.RSub.Checked = True
                      d.OK_Button.PerformClick()
                  End Sub)
        ' Gives the manager time to create the report and show its message.
        Thread.Sleep(500)
    End Sub

    Private Shared Function Query(id As String) As String
        ' Returns the stored QUERY text of a report, so two reports' queries can be compared.
        Return Shell.Run(Function() gartaza.SingleString("SELECT QUERY FROM Report_ConfigQuery WHERE REPORTID='" & id & "'"))
    End Function

    <Fact>
    Public Sub ManagerCopiesExportsImportsAndDeletesReportsKeepingTheirQuotes()
        Dim main = Shell.MainWindow()
        Shell.Login("LOCAL", "admin", "admin")
        ' The parent M90_1 is hidden while its descendants are visible. The manager tree must
        ' still nest M90_1_1_1 under M90_1_1.
        Dim hidden = "INSERT INTO Menu_Settings (REPORTID,REPORTNAME,HEADERTEXT,CLICK,VISIBLITY) VALUES ('M90_1','T','T','MENUCLICK',0),('M90_1_1','T','T','MENUCLICK',1),('M90_1_1_1','T','T','MENUCLICK',1)"
        Shell.Run(Sub() gartaza.Cmd_Execute(hidden))
        Shell.Run(Sub() main.MAIN_MENU_CLICK(New ToolStripMenuItem With {.Name = "M2_5_7"}, EventArgs.Empty))
        Dim manager = Shell.WaitFor(Of gartaza.MANAGE_REPORT)()
        Assert.Equal("M90_1_1", Shell.Run(Function() manager.TreeView1.Nodes.Find("M90_1_1_1", True).Single.Parent.Name))
        ' Removes the M90 rows again, so they cannot affect later tests.
        Shell.Run(Sub() gartaza.Cmd_Execute("DELETE FROM Menu_Settings WHERE REPORTID LIKE 'M90%'"))
        Pick(manager, "M10_8_3")
        Shell.Run(Sub() Shell.Click(manager.BTN_COPY))
        ' Posted because paste opens the naming dialog modally.
        Shell.Post(Sub() Shell.Click(manager.BTN_PASTE))
        NameTheReport("SALES COPY", True)
        Assert.Equal("Report Created Successfully", Shell.LastMessage())
        Shell.Run(Sub() Shell.Click(manager.BTN_LOAD))
        ' BTN_LOAD rebuilds the tree, so the pasted report can be found under the id it was given.
        Dim copy = Shell.Run(Function() manager.TreeView1.Nodes.Find("M10_8_6", True).Single.Text)
        Assert.Equal("SALES COPY", copy)
        Assert.Equal(Query("M10_8_3"), Query("M10_8_6"))

        Dim file = IO.Path.GetTempFileName() & ".xml"
        Pick(manager, "M10_8_6")
        ' Clearing Prefix on the first column before export checks that a NULL survives the XML
        ' round trip.
        Shell.Run(Sub() gartaza.Cmd_Execute("UPDATE Report_ConfigReport SET Prefix=NULL WHERE REPORTID='M10_8_6' AND RNo=1"))
        Shell.Post(Sub() Shell.Click(manager.BTN_EXPORT))
        Shell.ChooseFile(file)
        Thread.Sleep(500)
        Assert.Equal("Export Successfully", Shell.LastMessage())
        ' Importing as a child of M10_8 gives the next free id below it, M10_8_7.
        Pick(manager, "M10_8")
        Shell.Post(Sub() Shell.Click(manager.BTN_IMPORT))
        Shell.ChooseFile(file)
        NameTheReport("SALES IMPORTED", False)
        Assert.Equal("Report Created Sucessfully", Shell.LastMessage())
        ' The query keeps "Total" between ChrW(&H986) characters and matches the source query, so
        ' the stored characters came through export and import unchanged.
        Assert.Contains(ChrW(&H986) & "Total" & ChrW(&H986), Query("M10_8_7"))
        Assert.Equal(Query("M10_8_3"), Query("M10_8_7"))
        ' Exactly one column row of the import has a NULL Prefix, matching the one cleared before
        ' export.
        Assert.Equal(1, Shell.Run(Function() gartaza.SingleInteger("SELECT COUNT(*) FROM Report_ConfigReport WHERE REPORTID='M10_8_7' AND Prefix IS NULL")))
        Shell.Run(Sub() Shell.Click(manager.BTN_LOAD))

        Dim newer = IO.Path.GetTempFileName() & ".xml"
        ' Renames the REPORTNAME elements in a copy of the export, to check that a file with those
        ' element names still imports.
        IO.File.WriteAllText(newer, IO.File.ReadAllText(file).Replace("REPORTNAME>", "REPORTTITLE>"))
        Pick(manager, "M10_8_7")
        Shell.Post(Sub() Shell.Click(manager.BTN_IMPORT))
        Shell.ChooseFile(newer)
        Dim d = Shell.WaitFor(Of gartaza.MANGAREPORT_DIALOG)()
        Shell.Run(Sub()
                      d.ReportName.Text = "SALES REPLACED"
                      ' Replace overwrites the picked report M10_8_7 rather than creating a new
                      ' id, and its query must still match the source.
                      d.RReplace.Checked = True
                      d.OK_Button.PerformClick()
                  End Sub)
        Thread.Sleep(500)
        Assert.Equal(Query("M10_8_3"), Query("M10_8_7"))

        ' The first password is refused and leaves the menu row in place; the second deletes it.
        For Each password In {"4321", "1234"}
            Pick(manager, "M10_8_7")
            Shell.Post(Sub() Shell.Click(manager.BTN_DELETE))
            Dim gate = Shell.WaitFor(Of gartaza.PASSWORDFORM)()
            Shell.Run(Sub()
                          gate.TextBox1.Text = password
                          gate.OK_Button.PerformClick()
                      End Sub)
            Thread.Sleep(500)
            Assert.Equal(If(password = "1234", 0, 1), Shell.Run(Function() gartaza.SingleInteger("SELECT COUNT(*) FROM Menu_Settings WHERE REPORTID='M10_8_7'")))
        Next
        Shell.CloseTabs()
    End Sub

    ''' <summary>Opens the designer for a new report id as a user does: the report's tab, then its Config item.</summary>
    Private Shared Function Designer(id As String) As gartaza.GENERATE_REPORT
        Shell.Run(Sub()
                      gartaza.Cmd_Execute("INSERT INTO Menu_Settings (REPORTID,REPORTNAME,HEADERTEXT,CLICK,VISIBLITY) VALUES ('" & id & "','TEST','TEST','MENUCLICK',1)")
                      ' Copies the column rows of M10_1_1 under the new id, so the report opens
                      ' with columns and the designer shows them.
                      gartaza.Cmd_Execute("INSERT INTO Report_ConfigReport (RNo,REPORTNAME,REPORTID,TableName,FieldName,HeaderText,ColumnType,Width) SELECT RNo,'TEST','" & id & "',TableName,FieldName,HeaderText,ColumnType,Width FROM Report_ConfigReport WHERE REPORTID='M10_1_1'")
                  End Sub)
        Shell.Launch(Function(h) h.BTN_Reports, id)
        Dim report = Shell.WaitFor(Of gartaza.LOAD_REPORT)()
        Shell.Run(Sub() report.ConfigToolStripMenuItem.PerformClick())
        Return Shell.WaitFor(Of gartaza.GENERATE_REPORT)()
    End Function

    Private Shared Function Columns(g As gartaza.GENERATE_REPORT) As String
        ' Returns the column node texts joined with commas, e.g.
        ' "0-CustomerName,1-Phone,2-City,3-GroupName".
        Return Shell.Run(Function() String.Join(",", g.Tree_View.Nodes(0).Nodes.Cast(Of TreeNode).Select(Function(n) n.Text)))
    End Function

    <Fact>
    Public Sub DesignerReordersAndDeletesColumns()
        Shell.Login("LOCAL", "admin", "admin")
        Dim g = Designer("M10_1_8")
        ' Selects the column node with exactly that text. Single throws when none matches.
        Dim choose = Sub(text As String) Shell.Run(Sub() g.Tree_View.SelectedNode = g.Tree_View.Nodes(0).Nodes.Cast(Of TreeNode).Single(Function(n) n.Text = text))
        choose("1-City")
        ' Moving 1-City down swaps it with the next node, and the order numbers are rewritten to
        ' match.
        Shell.Run(Sub() g.MoveDown.PerformClick())
        Assert.Equal("0-CustomerName,1-Phone,2-City,3-GroupName", Columns(g))
        choose("1-Phone")
        ' The queued Yes is taken by the message-box answerer for the delete confirmation. Posting
        ' and then sleeping lets the timer answer both that box and the result message.
        Shell.Answers.Enqueue(DialogResult.Yes)
        Shell.Post(Sub() g.TSDelete.PerformClick())
        Thread.Sleep(1500)
        Assert.Equal("Phone Deleted!", Shell.LastMessage())
        ' The remaining columns are renumbered without a gap.
        Assert.Equal("0-CustomerName,1-City,2-GroupName", Columns(g))
        Shell.CloseTabs()
    End Sub

    <Fact>
    Public Sub DesignerStoresDialogHeaderFooterManualQueryAndExportsForTheManager()
        Shell.Login("LOCAL", "admin", "admin")
        Dim g = Designer("M10_1_9")
        Shell.Run(Sub()
                      ' Row 3 of the dialog grid becomes the first text box. It gets a label in
                      ' cell 2 and 1 in cell 3.
                      g.DGrid.Rows(3).Cells(2).Value = "Party"
                      g.DGrid.Rows(3).Cells(3).Value = "1"
                      Shell.Click(g.btnDialogsave)
                  End Sub)
        ' The dialog grid keeps 12 rows after saving.
        Assert.Equal(12, Shell.Run(Function() g.DGrid.Rows.Count))
        ' The stored DIALOGQUERY separates fields with ChrW(14). Here an empty field lies between
        ' textname1 and the label.
        Assert.Contains("textname1" & ChrW(14) & ChrW(14) & "Party" & ChrW(14) & "1", Shell.Run(Function() gartaza.SingleString("SELECT DIALOGQUERY FROM Report_ConfigQuery WHERE REPORTID='M10_1_9'")))
        Shell.Run(Sub()
                      Dim row = g.PRINTGRID.Rows(g.PRINTGRID.Rows.Add())
                      ' The apostrophe in the header is stored with ChrW(&H986) in its place, as
                      ' the assert below shows.
                      row.Cells("POrder").Value = 1 : row.Cells("PHeaderText").Value = "Ravi's list" : row.Cells("PShowIn").Value = "First"
                      Shell.Click(g.BTN_PRINTSAVE)
                  End Sub)
        Assert.Equal("Stored Successfully", Shell.LastMessage())
        Assert.Equal("Ravi" & ChrW(&H986) & "s list", Shell.Run(Function() gartaza.SingleString("SELECT PHeaderText FROM Report_ConfigPrint WHERE REPORTID='M10_1_9'")))
        ' The first query names a column that does not exist and must fail. Only the second is
        ' stored.
        For Each q In {"SELECT Nme FROM Master_Account", "SELECT Name FROM Master_Account WHERE City=#textname1#"}
            Shell.Run(Sub()
                          g.CBOManual.Text = "Manual"
                          g.ManualQueryTxt.Text = q
                          Shell.Click(g.BTN_ManualQueryGenerate)
                      End Sub)
            ' Only the message's first line is compared, because the rest of the SQL error text
            ' may differ.
            Assert.Equal(If(q.Contains("Nme"), "Invalid column name 'Nme'.", "DATA STORED SUCCESSFULLY"), Shell.LastMessage().Split(ChrW(10))(0))
        Next
        Assert.Equal("SELECT Name FROM Master_Account WHERE City=#textname1#", Shell.Run(Function() gartaza.SingleString("SELECT MANUALQUERY FROM Report_ConfigQuery WHERE MANUAL='Manual' AND REPORTID='M10_1_9'")))

        Dim file = IO.Path.GetTempFileName() & ".xml"
        Shell.Post(Sub() g.BTNExport.PerformClick())
        Shell.ChooseFile(file)
        Thread.Sleep(500)
        Assert.Equal("Export Successfully", Shell.LastMessage())
        Dim exported As New DataSet
        exported.ReadXml(file)
        ' The exported DataSet holds the four tables in this order. Its four column rows are the
        ' ones copied from M10_1_1.
        Assert.Equal({"Report_ConfigPrint", "Report_ConfigQuery", "Report_ConfigReport", "Menu_Settings"}, exported.Tables.Cast(Of DataTable).Select(Function(t) t.TableName).ToArray)
        Assert.Equal(4, exported.Tables("Report_ConfigReport").Rows.Count)
        Shell.CloseTabs()
    End Sub
End Class
