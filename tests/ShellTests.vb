''' <summary>
''' Drives the running application's main window through the Shell helper to check the group
''' launchers, the quick window, opening items from each group, the password gate and the rules that
''' tie logout to closing tabs and closing to logout. Each test logs in first. It then either posts
''' a click and waits for the window that opens, or acts on the UI thread through Shell.Run and
''' reads back control state. AllIds flattens the launcher's tree so every node name can be checked
''' against a group prefix. Tests that open tabs end with Shell.CloseTabs.
''' </summary>
Public Class ShellTests
    <Fact>
    Public Sub LauncherListsTheItemsOfEachGroup()
        Shell.Login("LOCAL", "admin", "admin")
        ' Each home button is paired with the ID prefix that every item in its launcher must
        ' carry. The trailing underscore stops "M1_" from matching "M10_1_1", since the third
        ' characters differ ('0' against '_').
        Dim groups = New Dictionary(Of String, Func(Of gartaza.AGSForm, Label)) From {
            {"M1_", Function(h) h.BTN_Master}, {"M2_", Function(h) h.BTN_Transactions},
            {"M10_", Function(h) h.BTN_Reports}, {"M3_", Function(h) h.BTN_Backup}}
        For Each group In groups
            Dim home = Shell.Home()
            ' The click is posted rather than run, so the test thread is free to wait for the
            ' launcher window in the next line.
            Shell.Post(Sub() Shell.Click(group.Value(home)))
            Dim launcher = Shell.WaitFor(Of gartaza.Dialog2)()
            ' Node names are read through Run, and AllIds includes nested children. An empty tree
            ' yields an empty list, which fails NotEmpty.
            Dim names = Shell.Run(Function() AllIds(launcher.TreeView1.Nodes))
            Shell.Run(Sub() launcher.Close())
            Assert.NotEmpty(names)
            Assert.All(names, Sub(id) Assert.StartsWith(group.Key, id))
        Next
    End Sub

    <Fact>
    Public Sub QuickWindowListsTheItemsOfEveryGroupOnlyWhileLoggedIn()
        Dim main = Shell.MainWindow()
        Shell.Login("LOCAL", "admin", "admin")
        Shell.Post(Sub() Shell.Click(main.BTN_Quickwindow))
        Dim launcher = Shell.WaitFor(Of gartaza.Dialog2)()
        Dim names = Shell.Run(Function() AllIds(launcher.TreeView1.Nodes))
        Shell.Run(Sub() launcher.Close())
        ' Unlike a group launcher, the quick window must hold at least one item from each of the
        ' four groups.
        For Each group In {"M1_", "M2_", "M10_", "M3_"}
            Assert.Contains(names, Function(id) id.StartsWith(group))
        Next
        ' Clicking the login button while logged in logs out, which sets up the second half of the
        ' test.
        Shell.Run(Sub() Shell.Click(Shell.Home().BTN_Login))
        Shell.Post(Sub() Shell.Click(main.BTN_Quickwindow))
        ' Once logged out, the quick window button must open nothing. The fixed wait gives a
        ' dialog time to appear before the check could miss it.
        Thread.Sleep(1000)
        Assert.False(Shell.Run(Function() Application.OpenForms.OfType(Of gartaza.Dialog2).Any))
    End Sub

    ''' <summary>
    ''' Walks depth-first with each parent before its children. For example, a root "M2_3" with
    ''' child "M2_3_1" gives ["M2_3","M2_3_1"], and an empty collection gives an empty list.
    ''' </summary>
    Private Shared Function AllIds(nodes As TreeNodeCollection) As List(Of String)
        Dim ids As New List(Of String)
        For Each node As TreeNode In nodes
            ids.Add(node.Name)
            ids.AddRange(AllIds(node.Nodes))
        Next
        Return ids
    End Function

    <Fact>
    Public Sub ChoosingAnItemOfEachGroupOpensIt()
        Dim main = Shell.MainWindow()
        Shell.Login("LOCAL", "admin", "admin")
        Shell.Launch(Function(h) h.BTN_Master, "M1_13")
        Assert.Equal("Discount", Shell.WaitFor(Of gartaza.frmDiscountsettings)().Text)
        Shell.Launch(Function(h) h.BTN_Transactions, "M2_3_1")
        Dim cash = Shell.WaitFor(Of gartaza.MASTER_CASH)()
        ' The account ID must be non-zero before it is used to build the expected TSType text. For
        ' example, ID 7 expects "cashreceipt_7".
        Dim cashAccount = Shell.Run(Function() gartaza.SingleInteger("SELECT ID FROM MASTER_ACCOUNT WHERE PARTYTYPE='CASHRECEIPT'"))
        Assert.NotEqual(0, cashAccount)
        Assert.Equal("cashreceipt_" & cashAccount, Shell.Run(Function() cash.TSType.Text))
        Shell.Launch(Function(h) h.BTN_Reports, "M10_1_1")
        Assert.Equal("M10_1_1", Shell.WaitFor(Of gartaza.LOAD_REPORT)().ReportID)
        ' The count is taken before the backup form opens. It covers the pages from the three
        ' launches above plus any page that was already open.
        Assert.Equal(4, Shell.Run(Function() main.MDITAB.TabPages.Count))
        Shell.Launch(Function(h) h.BTN_Backup, "M3_1")
        Dim backup = Shell.WaitFor(Of gartaza.BACKUP_DB)()
        Assert.Equal("Save", Shell.Run(Function() backup.ProcessMode))
        Shell.Run(Sub() backup.Close())
        Shell.CloseTabs()
    End Sub

    <Fact>
    Public Sub PasswordGateOpensSalesAdjustmentOnlyForTheRightPassword()
        Dim main = Shell.MainWindow()
        Shell.Login("LOCAL", "admin", "admin")
        For Each password In {"wrong", "admin"}
            ' The menu handler is called directly with a bare item whose only set property is
            ' Name, so the handler gets nothing but the item ID.
            Shell.Post(Sub() main.MAIN_MENU_CLICK(New ToolStripMenuItem With {.Name = "M2_5_2"}, EventArgs.Empty))
            Dim gate = Shell.WaitFor(Of gartaza.PASSWORDFORM)()
            Shell.Run(Sub()
                          gate.TextBox1.Text = password
                          ' Setting DialogResult answers the gate as OK without clicking its
                          ' button.
                          gate.DialogResult = DialogResult.OK
                      End Sub)
            Thread.Sleep(500)
            ' The sales adjustment form must be open exactly when the password is right. The wrong
            ' password goes first, so a window left over from the right attempt cannot satisfy the
            ' False check.
            Assert.Equal(password = "admin", Shell.Run(Function() Application.OpenForms.OfType(Of gartaza.SALES_ADJUSTMENT).Any))
        Next
        Shell.CloseTabs()
    End Sub

    <Fact>
    Public Sub LogoutNeedsTheOtherTabsClosedAndCloseNeedsLogout()
        Dim main = Shell.MainWindow()
        Shell.Login("LOCAL", "admin", "admin")
        ' Opens a tab so that the logout below meets an open page.
        Shell.Run(Sub() main.MAIN_MENU_CLICK(New ToolStripMenuItem With {.Name = "M2_3_1"}, EventArgs.Empty))
        Shell.Run(Sub() Shell.Click(Shell.Home().BTN_Login))
        Thread.Sleep(500)
        ' Logout is refused while another tab is open, and the menu still reads "Logout".
        Assert.Equal("Close all page", Shell.LastMessage())
        Assert.Equal("Logout", Shell.Run(Function() main.Login_Menu.Text))

        Shell.Run(Sub() Shell.Click(Shell.Home().BTN_Close))
        Thread.Sleep(500)
        ' Closing is also refused while logged in. Even a direct main.Close leaves the window
        ' visible.
        Assert.Equal("Please Logout before close", Shell.LastMessage())
        Shell.Run(Sub() main.Close())
        Assert.True(Shell.Run(Function() main.Visible))

        Shell.CloseTabs()
        ' With the tabs closed, logout succeeds and hides the group buttons.
        Shell.Run(Sub() Shell.Click(Shell.Home().BTN_Login))
        Assert.Equal("Login", Shell.Run(Function() main.Login_Menu.Text))
        Assert.Equal("Login", Shell.Run(Function() Shell.Home().BTN_Login.Text))
        Assert.False(Shell.Run(Function() Shell.Home().BTN_Master.Visible))

        Shell.Run(Sub() Shell.Click(Shell.Home().BTN_Close))
        Thread.Sleep(500)
        ' Either disposal or hiding counts as closed.
        Assert.True(main.IsDisposed OrElse Not main.Visible)
    End Sub
End Class
