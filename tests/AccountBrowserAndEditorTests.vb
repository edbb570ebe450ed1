' The account browser (MASTER_ACCOUNT_II), the account editors (ACCOUNT_INFO,
' ACCOUNT_INFO_DETAILED through General_Class.EDIT_ACCOUNT, tested with the product editor's supplier
' search in ProductBrowserAndEditorTests), the type picker of M1_1 and Send_sms.
Public Class AccountBrowserAndEditorTests
    Private Shared Function OpenCustomers() As gartaza.MASTER_ACCOUNT_II
        Shell.Login("LOCAL", "admin", "admin")
        Shell.Launch(Function(h) h.BTN_Master, "M1_3")
        Return Shell.WaitFor(Of gartaza.MASTER_ACCOUNT_II)()
    End Function

    ''' <summary>Newaccount(N): the browser first asks for the group (none is chosen yet), then opens the editor.</summary>
    Private Shared Function NewAccount(browser As gartaza.MASTER_ACCOUNT_II) As gartaza.ACCOUNT_INFO
        ' The click is posted rather than run, and the test then waits for the group picker;
        ' choosing SUNDRY DEBTORS and pressing OK leads on to the account editor that is returned.
        Shell.Post(Sub() Shell.Click(browser.BTN_Product))
        Dim groups = Shell.WaitFor(Of gartaza.ACCOUNTGROUP)()
        Shell.Run(Sub()
                      groups.GroupList.SelectedItem = "SUNDRY DEBTORS"
                      groups.OK_Button.PerformClick()
                  End Sub)
        Return Shell.WaitFor(Of gartaza.ACCOUNT_INFO)()
    End Function

    ''' <summary>Waits until the modal editor E has closed.</summary>
    Private Shared Sub WaitClosed(e As Form)
        ' Polls every 100 ms while the form is still visible. After 10 seconds it gives up without
        ' an error, then always sleeps a further 500 ms before returning.
        Dim deadline = Now.AddSeconds(10)
        Do While Shell.Run(Function() e.Visible) AndAlso Now < deadline
            Thread.Sleep(100)
        Loop
        Thread.Sleep(500)
    End Sub

    Private Shared Function Cell(sql As String) As Object
        ' Returns the first column of the first row. A query that finds no row makes Rows(0)
        ' throw, so callers only ask for rows they expect to exist.
        Return Shell.Run(Function() gartaza.Get_Datatable(sql).Rows(0)(0))
    End Function

    <Fact>
    Public Sub CustomerIsCreatedWithPhotoAndProofFoundEditedGivenABalanceAndDeleted()
        Dim browser = OpenCustomers()
        ' GetTempFileName creates the proof file at once. The photo path, with ".png" appended, is
        ' a separate file that exists only after the bitmap is saved to it.
        Dim photo = IO.Path.GetTempFileName() & ".png", proof = IO.Path.GetTempFileName()
        Using b As New Bitmap(8, 8) : b.Save(photo, Imaging.ImageFormat.Png) : End Using
        ' The 3000 proof bytes count 0 to 250 and then repeat, so byte 251 is 0 again. The stored
        ' Proof1IMG must match this pattern byte for byte.
        IO.File.WriteAllBytes(proof, Enumerable.Range(0, 3000).Select(Function(i) CByte(i Mod 251)).ToArray)

        Dim editor = NewAccount(browser)
        Shell.Run(Sub()
                      editor.NameTxt.Text = "ZEBRA TRADERS"
                      editor.Phone1Txt.Text = "9000000001"
                      ' The editor takes the photo and proof paths from the Tag properties, not
                      ' from a file dialog.
                      editor.TImage.Tag = photo
                      editor.Proof1NameTxt.Text = IO.Path.GetFileName(proof) : editor.Proof1NameTxt.Tag = proof
                      editor.BTNSave.PerformClick()
                  End Sub)
        WaitClosed(editor)
        Dim id = CInt(Cell("SELECT ID FROM Master_Account WHERE Name='ZEBRA TRADERS'"))
        ' The proof is expected in the database unchanged. The photo only needs to load back as an
        ' image.
        Assert.Equal(IO.File.ReadAllBytes(proof), CType(Cell("SELECT Proof1IMG FROM Master_Account WHERE ID=" & id), Byte()))
        Assert.NotNull(gartaza.Get_Image(Cell("SELECT Image FROM Master_Account WHERE ID=" & id)))

        Shell.Run(Sub() browser.SEARCHTXT.Text = "ZEB")
        Assert.Equal("ZEBRA TRADERS", Shell.Run(Function() browser.DGV.Rows(0).Cells("Name").Value))

        Shell.Post(Sub() browser.EDITPRODUCT(id))
        editor = Shell.WaitFor(Of gartaza.ACCOUNT_INFO)()
        ' An existing account opens read-only with Save hidden, so BTNEDIT must be clicked before
        ' the phone can be changed and saved.
        Assert.False(Shell.Run(Function() editor.BTNSave.Visible))
        Shell.Run(Sub()
                      editor.BTNEDIT.PerformClick()
                      editor.Phone1Txt.Text = "9000000002"
                      editor.BTNSave.PerformClick()
                  End Sub)
        WaitClosed(editor)
        Assert.Equal("9000000002", Cell("SELECT Phone1 FROM Master_Account WHERE ID=" & id))

        ' MPID holds the account whose balance BTN_Batch changes. Entering 250 in the InputBox
        ' that follows should set OpeningBalanceDebit to 250.
        Shell.Run(Sub() browser.MPID.Text = id)
        Shell.Post(Sub() Shell.Click(browser.BTN_Batch))
        Dim box = Shell.Run(Function() WaitForInputBox())
        Shell.Run(Sub()
                      box.Controls.OfType(Of TextBox).First.Text = "250"
                      box.AcceptButton.PerformClick()
                  End Sub)
        Thread.Sleep(500)
        Assert.Equal(250D, CDec(Cell("SELECT OpeningBalanceDebit FROM Master_Account WHERE ID=" & id)))

        Shell.Post(Sub() browser.EDITPRODUCT(id))
        editor = Shell.WaitFor(Of gartaza.ACCOUNT_INFO)()
        Dim exported = IO.Path.GetTempFileName()
        Shell.Post(Sub() editor.BTNPROOF1EXPORT.PerformClick())
        ' ChooseFile answers the save dialog that the posted export click opens.
        Shell.ChooseFile(exported)
        Thread.Sleep(500)
        ' The exported proof is read back from the chosen path with ".tmp" appended.
        Assert.Equal(IO.File.ReadAllBytes(proof), IO.File.ReadAllBytes(exported & ".tmp"))
        ' The Yes answer is queued before the delete click, because the confirmation is asked
        ' while PerformClick is still running.
        Shell.Answers.Enqueue(DialogResult.Yes)
        Shell.Run(Sub()
                      editor.BTNEDIT.PerformClick()
                      editor.BTNDELETE.PerformClick()
                  End Sub)
        Assert.Equal("ZEBRA TRADERS Deleted!", Shell.LastMessage())
        ' A count of 0 shows the row is gone, not just hidden from the browser.
        Assert.Equal(0, Shell.Run(Function() gartaza.SingleInteger("SELECT COUNT(*) FROM Master_Account WHERE ID=" & id)))
        Shell.Run(Sub() editor.Close())
        WaitClosed(editor)
        Shell.CloseTabs()
    End Sub

    <Fact>
    Public Sub SearchThenEnterOpensTheAccountFoundWithTheColumnsInTheQuerysOrder()
        Dim browser = OpenCustomers()
        Shell.Run(Sub() browser.SEARCHTXT.Text = "ra")
        ' The grid's columns must come in the query's order, ID first and Name second.
        Assert.Equal({"ID", "Name"}, Shell.Run(Function() {browser.DGV.Columns(0).Name, browser.DGV.Columns(1).Name}))
        ' Pressing Enter in the search box opens an account, and for "ra" the test expects RAVI
        ' STORES.
        Shell.Post(Sub() Shell.Press(browser.SEARCHTXT, Keys.Enter))
        Dim editor = Shell.WaitFor(Of gartaza.ACCOUNT_INFO)()
        Assert.Equal("RAVI STORES", Shell.Run(Function() editor.NameTxt.Text))
        Shell.Run(Sub() editor.Close())
        WaitClosed(editor)
        Shell.CloseTabs()
    End Sub

    ''' <summary>The InputBox the program shows (a form of Mono's Microsoft.VisualBasic), once it is up.</summary>
    Private Shared Function WaitForInputBox() As Form
        For i = 1 To 100
            ' The InputBox is taken to be any visible modal form that has a TextBox. The loop
            ' polls up to 100 times, 50 ms apart, pumping messages between tries, for roughly five
            ' seconds.
            Dim box = Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(f) f.Visible AndAlso f.Modal AndAlso f.Controls.OfType(Of TextBox).Any)
            If box IsNot Nothing Then Return box
            Application.DoEvents() : Thread.Sleep(50)
        Next
        Throw New TimeoutException("no InputBox")
    End Function

    <Fact>
    Public Sub SaveChecksRefuseWhatTheCodeRefuses()
        Dim browser = OpenCustomers()
        Dim editor = NewAccount(browser)
        ' Each tuple holds name, group and price list, then the message that Save must show. Every
        ' attempt sets all three fields again, so no value carries over from the one before.
        For Each attempt In {({"RAVI STORES", "SUNDRY DEBTORS", ""}, "Already Exist,Change Name"),
                             ({"NEW ONE", "", ""}, "Please select groupname"),
                             ({"NEW ONE", "SUNDRY DEBTORS", "PRICE9"}, "Price type should be STANDARD/PRICE1/PRICE2/PRICEE OR EMPTY"),
                             ({"ADMIN", "SUNDRY DEBTORS", ""}, "Please change this name..."),
                             ({"NEW ONE", "NEW ONE", ""}, "Name,Group Not Allowed To Equal!")}
            Shell.Run(Sub()
                          editor.NameTxt.Text = attempt.Item1(0)
                          editor.GroupNameTxt.Text = attempt.Item1(1)
                          editor.PriceListTxt.Text = attempt.Item1(2)
                          editor.BTNSave.PerformClick()
                      End Sub)
            Thread.Sleep(300)
            Assert.Equal(attempt.Item2, Shell.LastMessage())
            ' A refused save must leave the editor open.
            Assert.True(Shell.Run(Function() editor.Visible))
        Next
        ' Setting DialogResult on the modal editor closes it without saving.
        Shell.Run(Sub() editor.DialogResult = DialogResult.Cancel)
        WaitClosed(editor)
        Shell.CloseTabs()
    End Sub

    <Fact>
    Public Sub AccountTypeChosenInM1_1OpensTheBrowserForThatType()
        Shell.Login("LOCAL", "admin", "admin")
        Shell.Launch(Function(h) h.BTN_Master, "M1_1")
        Dim picker = Shell.WaitFor(Of gartaza.MASTER_ACCOUNT_TYPES)()
        Shell.Run(Sub()
                      picker.CAccountType.SelectedItem = "SUPPLIER"
                      picker.OK_Button.PerformClick()
                  End Sub)
        Dim browser = Shell.WaitFor(Of gartaza.MASTER_ACCOUNT_II)()
        ' Picking SUPPLIER gives the browser party type tag "4". Every listed row must be in
        ' SUNDRY CREDITORS, though Assert.All also passes on an empty grid.
        Assert.Equal("4", Shell.Run(Function() CStr(browser.PartyTypeTxt.Tag)))
        Assert.All(Shell.Run(Function() browser.DGV.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells("GroupName").Value)).ToList),
                   Sub(g) Assert.Equal("SUNDRY CREDITORS", g))
        Shell.CloseTabs()
    End Sub

    <Fact>
    Public Sub SendSmsGivesTheGatewayTheAccountsNameAndBalanceForItsPhone()
        Dim browser = OpenCustomers()
        ' The gateway's log sits one folder above the program's startup folder.
        Dim log = IO.Path.Combine(Application.StartupPath, "..", "smsgateway", "sent.log")
        ' Lines already in the log are counted first, so Skip(before).Single demands exactly one
        ' new line from this send.
        Dim before = If(IO.File.Exists(log), IO.File.ReadAllLines(log).Length, 0)
        Shell.Run(Sub() browser.SEARCHTXT.Text = "RAVI")
        Shell.Post(Sub() Shell.Click(browser.BTN_Sendsms))
        Thread.Sleep(1500)
        Assert.Equal("SMS sent to 9840011111", Shell.LastMessage())
        ' Each log line is the phone, a tab, then the text, with RAVI STORES' balance of 1150.00
        ' written to two decimals.
        Assert.Equal("9840011111" & vbTab & "Dear RAVI STORES, your balance is 1150.00", IO.File.ReadAllLines(log).Skip(before).Single)
        Shell.CloseTabs()
    End Sub
End Class
